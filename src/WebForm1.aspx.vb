Public Class WebForm1
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    ''' <summary>
    ''' Each field name must match a control ID in the page markup for ASP.NET to bind it.
    ''' WithEvents is what allows Handles txtTest.Change.
    ''' </summary>
    Protected WithEvents ctrText As Global.vbRenderedSnippet.CustomControls.Center
    Protected WithEvents altTest As Global.vbRenderedSnippet.CustomControls.AlertButtonThree
    Protected WithEvents redTest As Global.vbRenderedSnippet.CustomControls.Red
    Protected WithEvents txtTest As Global.vbRenderedSnippet.CustomControls.RenderText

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
        'Put user code to initialize the page here
    End Sub

    ''' <summary>
    ''' Response.Write here runs before the page renders, so the message appears ahead of the page
    ''' markup.
    ''' </summary>
    Private Sub txtTest_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTest.Change
        Response.Write("Text changed!")
    End Sub
End Class
