' Stand-in for Telerik's script manager and code block: Mono's ScriptManager serves the client
' framework whose $find the page's script calls; the code block renders what the page hands it.
Namespace Telerik.Web.UI

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

End Namespace
