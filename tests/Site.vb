Imports System.Net.Http.Headers
Imports System.Text
Imports System.Text.RegularExpressions

' A signed-in browser session on the site that ./start.sh serves, and the site's folders and database.
Public Class Site
    Implements IDisposable

    Public Const PageUrl As String = "http://127.0.0.1:8080/admin/customimages/add.aspx"
    Public Shared ReadOnly SourceFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src"))
    Public Shared ReadOnly ImagesFolder As String = Path.Combine(SourceFolder, "images", "lookupimages")
    Public Shared ReadOnly MobileImagesFolder As String = Path.Combine(SourceFolder, "mobile", "images", "lookupimages")

    Private ReadOnly client As HttpClient

    Public Sub New(ByVal login As String)
        client = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()})
        client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Basic", Convert.ToBase64String(Encoding.ASCII.GetBytes(login & ":" & login)))
    End Sub

    Public Function GetPage(Optional ByVal url As String = PageUrl) As HttpResponseMessage
        Return client.GetAsync(url).Result
    End Function

    Public Function Form() As String
        Return GetPage().Content.ReadAsStringAsync().Result
    End Function

    ' Posts the form back as the browser does when a link button is clicked, with one file input.
    Public Function PostBack(ByVal form As String, ByVal eventTarget As String, ByVal accountTypeName As String,
                             Optional ByVal fileName As String = "", Optional ByVal fileContent As Byte() = Nothing,
                             Optional ByVal contentType As String = "image/png") As HttpResponseMessage
        Dim content As New MultipartFormDataContent()
        For Each field As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            content.Add(New StringContent(Regex.Match(form, "id=""" & field & """ value=""([^""]*)""").Groups(1).Value), field)
        Next
        content.Add(New StringContent(eventTarget), "__EVENTTARGET")
        content.Add(New StringContent(""), "__EVENTARGUMENT")
        content.Add(New StringContent(accountTypeName), "AccountType")
        Dim file As New ByteArrayContent(If(fileContent, New Byte() {}))
        file.Headers.ContentType = New MediaTypeHeaderValue(contentType)
        ' Set by hand: an empty input posts an empty file name, which Add(content, name, fileName) refuses.
        file.Headers.ContentDisposition = New ContentDispositionHeaderValue("form-data") With {.Name = """RadUpload1$file0""", .FileName = """" & fileName & """"}
        content.Add(file)
        Return client.PostAsync(PageUrl, content).Result
    End Function

    Public Shared Sub AssertRedirect(ByVal response As HttpResponseMessage, ByVal location As String)
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal(location, response.Headers.Location.OriginalString)
    End Sub

    ' The account types stored with an image file name that starts with the prefix: name and image.
    Public Shared Function AccountTypes(ByVal imageFileNamePrefix As String) As Dictionary(Of String, Byte())
        Dim rows As New Dictionary(Of String, Byte())
        Using connection As SqliteConnection = OpenDatabase(), command As New SqliteCommand("SELECT AccountType, Image FROM AccountTypes WHERE ImageFileName LIKE @Prefix || '%'", connection)
            command.Parameters.AddWithValue("@Prefix", imageFileNamePrefix)
            Using reader As SqliteDataReader = command.ExecuteReader()
                While reader.Read()
                    rows(reader.GetString(0)) = If(reader.IsDBNull(1), Nothing, CType(reader(1), Byte()))
                End While
            End Using
        End Using
        Return rows
    End Function

    ' Takes away the rows and files whose names start with the prefix.
    Public Shared Sub Remove(ByVal imageFileNamePrefix As String)
        Using connection As SqliteConnection = OpenDatabase(), command As New SqliteCommand("DELETE FROM AccountTypes WHERE ImageFileName LIKE @Prefix || '%'", connection)
            command.Parameters.AddWithValue("@Prefix", imageFileNamePrefix)
            command.ExecuteNonQuery()
        End Using
        For Each folder As String In {ImagesFolder, MobileImagesFolder}
            For Each file As String In Directory.GetFiles(folder, imageFileNamePrefix & "*")
                IO.File.Delete(file)
            Next
        Next
    End Sub

    Private Shared Function OpenDatabase() As SqliteConnection
        Dim connection As New SqliteConnection("Data Source=" & Path.Combine(SourceFolder, "App_Data", "database.db"))
        connection.Open()
        Return connection
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        client.Dispose()
    End Sub
End Class
