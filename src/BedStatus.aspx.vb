' Builds a bed status page that reads an Rc_Code request value and hands a RoomStatusDisplay
' script call carrying it to GenFunction.RunScript for the client side.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class PAssessment_BedStatus
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents spTitle As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents DivRightCloseButton As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents form1 As System.Web.UI.HtmlControls.HtmlForm

    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim GF As New GenFunction
        Dim strRcCode As String = ""

        ' Request looks Rc_Code up across query string, form, cookies and server variables; an
        ' absent value leaves the code as Nothing.
        If Not IsNothing(Request("Rc_Code")) = True Then
            strRcCode = Request("Rc_Code").Trim
        Else
            strRcCode = Nothing
        End If

        ' JavaScriptStringEncode escapes quotes and backslashes so the value stays inside the
        ' single-quoted literal, and turns Nothing into an empty string, giving
        ' RoomStatusDisplay('').
        GF.RunScript(Me, "RoomStatusDisplay('" & System.Web.HttpUtility.JavaScriptStringEncode(strRcCode) & "');", False)
    End Sub

End Class
