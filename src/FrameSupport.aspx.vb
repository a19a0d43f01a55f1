Public Class FrameSupport
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub butDisplayPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDisplayPage.Click

        ' Frames comes from the server's browser capability data for the user agent, not from
        ' testing the browser itself.
        If (Request.Browser.Frames = True) Then

            ' Redirect ends the current response, so nothing after either branch runs.
            Response.Redirect("frames.htm")
        Else
            Response.Redirect("noframes.htm")
        End If

    End Sub
End Class
