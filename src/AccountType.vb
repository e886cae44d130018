Namespace Passwordstate

    Public Class AccountType

        ' An image of Nothing is stored as NULL.
        Public Shared Sub AddAccountType(ByVal accountTypeName As String, ByVal imageFileName As String, ByVal image As Byte())
            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                connection.Open()
                Using command As New SqliteCommand("INSERT INTO AccountTypes (AccountType, ImageFileName, Image) VALUES (@AccountType, @ImageFileName, @Image)", connection)
                    command.Parameters.AddWithValue("@AccountType", accountTypeName)
                    command.Parameters.AddWithValue("@ImageFileName", imageFileName)
                    command.Parameters.AddWithValue("@Image", If(image Is Nothing, CObj(DBNull.Value), image))
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
