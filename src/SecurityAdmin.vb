Namespace Passwordstate

    Public Class SecurityAdmin

        ' True when the session's user holds the role; a session with no user holds none.
        Public Shared Function QueryIfSecurityAdminRole(ByVal role As String) As Boolean
            Dim userName As Object = HttpContext.Current.Session("UserName")
            If userName Is Nothing Then Return False

            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("Database").ConnectionString)
                connection.Open()
                Using command As New SqliteCommand("SELECT COUNT(*) FROM SecurityAdminRoles WHERE UserName = @UserName AND Role = @Role", connection)
                    command.Parameters.AddWithValue("@UserName", userName)
                    command.Parameters.AddWithValue("@Role", role)
                    Return CLng(command.ExecuteScalar()) > 0
                End Using
            End Using
        End Function

    End Class

End Namespace
