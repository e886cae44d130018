' Stand-in for Telerik's upload control: file inputs that post with the page's form, a client
' control for $find, and on a postback the posted files sorted by extension and saved in the
' target folder.
Namespace Telerik.Web.UI

    Public Enum ControlObjectsVisibility
        None = 0
    End Enum

    Public Class RadUpload
        Inherits WebControls.WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Div)
        End Sub

        Public Property ControlObjectsVisibility As ControlObjectsVisibility
        Public Property OverwriteExistingFiles As Boolean
        Public Property Skin As String
        Public Property OnClientFileSelected As String
        Public Property TargetFolder As String = ""
        Public Property AllowedFileExtensions As String()
        Public Property MaxFileInputsCount As Integer = 1
        Public ReadOnly Property UploadedFiles As New List(Of UploadedFile)
        Public ReadOnly Property InvalidFiles As New List(Of UploadedFile)

        Public Event FileExists(ByVal sender As Object, ByVal e As Upload.UploadedFileEventArgs)

        ' Runs after the page's Load and before its click events.
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            If Not Page.IsPostBack Then Return

            For i As Integer = 0 To MaxFileInputsCount - 1
                Dim postedFile As HttpPostedFile = Page.Request.Files(FileInputName(i))
                If postedFile Is Nothing OrElse postedFile.FileName = "" Then Continue For

                Dim file As New UploadedFile(postedFile)
                If Array.Exists(AllowedFileExtensions, Function(extension) String.Equals(extension, file.GetExtension(), StringComparison.OrdinalIgnoreCase)) Then
                    UploadedFiles.Add(file)
                    If TargetFolder <> "" Then SaveInTargetFolder(file)
                Else
                    InvalidFiles.Add(file)
                End If
            Next
        End Sub

        Private Sub SaveInTargetFolder(ByVal file As UploadedFile)
            Dim targetPath As String = Path.Combine(Page.Server.MapPath(TargetFolder), file.GetName().ToLower())
            If Not IO.File.Exists(targetPath) Then
                file.SaveAs(targetPath)
            ElseIf FileExistsEvent IsNot Nothing Then
                RaiseEvent FileExists(Me, New Upload.UploadedFileEventArgs(file))
            ElseIf OverwriteExistingFiles Then
                file.SaveAs(targetPath)
            End If
        End Sub

        Private Function FileInputName(ByVal index As Integer) As String
            Return UniqueID & "$file" & index
        End Function

        Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
            MyBase.OnPreRender(e)
            Page.Form.Enctype = "multipart/form-data"
            ScriptManager.RegisterStartupScript(Me, GetType(RadUpload), ClientID,
                "Sys.Application.add_init(function () { $create(Sys.UI.Control, null, null, null, $get('" & ClientID & "')); });", True)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For i As Integer = 0 To MaxFileInputsCount - 1
                writer.AddAttribute(HtmlTextWriterAttribute.Type, "file")
                writer.AddAttribute(HtmlTextWriterAttribute.Name, FileInputName(i))
                If OnClientFileSelected <> "" Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Onchange, OnClientFileSelected & "($find('" & ClientID & "'), this);")
                End If
                writer.RenderBeginTag(HtmlTextWriterTag.Input)
                writer.RenderEndTag()
            Next
        End Sub
    End Class

End Namespace
