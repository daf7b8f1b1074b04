''' <summary>
''' The session's basket: the lines of the view that Global.Session_Start keeps in Session("Sbview").
''' </summary>
Public Class bas
    Inherits System.Web.UI.Page

#Region " Web フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Protected WithEvents BGRID As System.Web.UI.WebControls.DataGrid
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: この呼び出しは ASP.NET Web フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BGRID.DataSource = Session("Sbview")
        BGRID.DataBind()
    End Sub
End Class
