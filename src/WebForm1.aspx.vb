Public Class WebForm1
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

    ''' <summary>
    ''' With no Handles clause, this runs only if the markup wires it to a control's click event.
    ''' </summary>
    Protected Sub butChangeFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The redirect makes the browser issue a GET, so body.aspx loads fresh, not as a postback.
        Response.Redirect("body.aspx")
    End Sub
End Class
