Namespace Passwordstate

    Public Class Common

        ' A new or timed-out session holds no user yet: it keeps the login that the web server
        ' signed in (REMOTE_USER, which IIS sets for Windows sign-in).
        Public Shared Sub QuerySessionStatus(ByVal pagePath As String)
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserName") Is Nothing Then
                context.Session("UserName") = context.Request.ServerVariables("REMOTE_USER")
            End If
        End Sub

        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & ConfigurationManager.AppSettings("CSSStyling") & "</style>"
        End Function

    End Class

End Namespace
