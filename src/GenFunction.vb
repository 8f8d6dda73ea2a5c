Public Class GenFunction

    ' Registers Script as a startup script of Page, with its script tags. A page that posts back
    ' through a ScriptManager (partial rendering) needs the ScriptManager's own registration.
    Public Sub RunScript(ByVal Page As System.Web.UI.Page, ByVal Script As String, ByVal UseScriptManager As Boolean)
        If UseScriptManager Then
            System.Web.UI.ScriptManager.RegisterStartupScript(Page, Page.GetType(), Script, Script, True)
        Else
            Page.ClientScript.RegisterStartupScript(Page.GetType(), Script, Script, True)
        End If
    End Sub

End Class
