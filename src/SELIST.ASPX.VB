Public Class SELIST
    Inherits System.Web.UI.Page
    Protected WithEvents BNL As System.Web.UI.WebControls.Label

    '注: 次のプレースホルダ宣言は Web フォーム デザイナで必要です。
    'これは変更しないでください。
    Public DC As New DATACON
    Public Shared SOEX As String
    Public Shared ADCNT As String

#Region " Web フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Protected WithEvents COMENT As System.Web.UI.WebControls.Label
    Protected WithEvents SBB As System.Web.UI.WebControls.Button
    Protected WithEvents PGRID As System.Web.UI.WebControls.DataGrid
    Protected WithEvents CNTL As System.Web.UI.WebControls.Label
    Protected WithEvents SNAPI As System.Web.UI.WebControls.ImageButton
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: この呼び出しは ASP.NET Web フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (Not IsPostBack) Then
            SOEX = "銘柄,容量"
            ADCNT = " ASC"
            SPLIN(PGRID, CNTL, SOEX, Request.QueryString("BFIL"))
        End If

    End Sub

    Private Sub SBB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SBB.Click
        Response.Redirect("SEARCH.ASPX")
    End Sub

    Private Sub PGRID_PageIndexChanged(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridPageChangedEventArgs) Handles PGRID.PageIndexChanged
        PGRID.CurrentPageIndex = e.NewPageIndex
        SPLIN(PGRID, CNTL, SOEX, Request.QueryString("BFIL"))
    End Sub

    Private Sub PGRID_SortCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.DataGridSortCommandEventArgs) Handles PGRID.SortCommand
        If ADCNT = " ASC" Then
            ADCNT = " DESC"
        Else
            ADCNT = " ASC"
        End If
        SOEX = e.SortExpression & ADCNT

        PGRID.CurrentPageIndex = 0
        SPLIN(PGRID, CNTL, SOEX, Request.QueryString("BFIL"))
    End Sub

    Private Sub PGRID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PGRID.SelectedIndexChanged
        Dim SELEID As Integer = CInt(PGRID.DataKeys(PGRID.SelectedIndex))

        Dim SPI As New PVSET
        DC.FDPV(SPI)
        Dim PNIM As PVSET.酒完成表Row = SPI.酒完成表.FindByID(SELEID)
        SNAPI.ImageUrl = "./PIMG/" & PNIM.酒画像
        SNAPI.Visible = True
    End Sub

    Private Sub SNAPI_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles SNAPI.Click
        SNAPI.Visible = False
        PGRID.SelectedIndex = -1
    End Sub

    Public Sub SPLIN(ByVal PGRID As System.Web.UI.WebControls.DataGrid, ByVal CNTL As System.Web.UI.WebControls.Label, ByVal SOEX As String, ByVal BFIL As String)

        Dim PV1 As New PVSET
        Dim SPI As New DataView
        DC.FDPV(PV1)

        SPI.Table = PV1.Tables("酒完成表")
        SPI.RowFilter = BFIL
        SPI.Sort = SOEX
        PGRID.DataSource = SPI
        PGRID.DataKeyField = "ID"
        PGRID.DataBind()

        Dim CON As Integer = SPI.Count

        Dim strt As Integer = (PGRID.CurrentPageIndex * PGRID.PageSize) + 1

        Dim ende As Integer = ((PGRID.CurrentPageIndex + 1) * PGRID.PageSize)
        If CON < ende Then
            ende = CON
        End If
        CNTL.Text = CON & "件中、" _
            & strt & "～" _
            & ende & "件を表示"
    End Sub
End Class
