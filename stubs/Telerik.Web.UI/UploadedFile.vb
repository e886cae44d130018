' Stand-in for Telerik's uploaded file and its event arguments: a file posted through RadUpload.
Namespace Telerik.Web.UI

    Public Class UploadedFile
        Private ReadOnly postedFile As HttpPostedFile

        Public Sub New(ByVal postedFile As HttpPostedFile)
            Me.postedFile = postedFile
        End Sub

        ' The name as the browser posted it, which may hold the client's folder.
        Public ReadOnly Property FileName As String
            Get
                Return postedFile.FileName
            End Get
        End Property

        Public ReadOnly Property ContentLength As Integer
            Get
                Return postedFile.ContentLength
            End Get
        End Property

        Public ReadOnly Property ContentType As String
            Get
                Return postedFile.ContentType
            End Get
        End Property

        Public Function GetName() As String
            Return FileName.Substring(FileName.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End Function

        Public Function GetNameWithoutExtension() As String
            Return Path.GetFileNameWithoutExtension(GetName())
        End Function

        Public Function GetExtension() As String
            Return Path.GetExtension(GetName())
        End Function

        Public Sub SaveAs(ByVal fileName As String)
            postedFile.SaveAs(fileName)
        End Sub
    End Class

End Namespace

Namespace Telerik.Web.UI.Upload

    Public Class UploadedFileEventArgs
        Inherits EventArgs

        Public Sub New(ByVal uploadedFile As UploadedFile)
            Me.UploadedFile = uploadedFile
        End Sub

        Public ReadOnly Property UploadedFile As UploadedFile
    End Class

End Namespace
