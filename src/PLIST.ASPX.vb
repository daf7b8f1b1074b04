''' <summary>
''' The sake of one category, reached from LEFT's buttons through Server.Transfer("PLIST.ASPX?ID=n").
''' </summary>
Public Class PLIST
    Inherits System.Web.UI.Page
    Public DC As New DATACON

#Region " Web フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Protected WithEvents PLGRID As System.Web.UI.WebControls.DataGrid
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: この呼び出しは ASP.NET Web フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PLV As New PLVSET
        Dim PLI As New DataView
        DC.FDPLV(PLV)

        PLI.Table = PLV.Tables("商品一覧")
        PLI.RowFilter = "酒種ID = " & CInt(Request.QueryString("ID"))
        PLGRID.DataSource = PLI
        PLGRID.DataBind()
    End Sub
End Class
