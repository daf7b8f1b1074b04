''' <summary>
''' Code-behind for a form page that shows or hides the OADR block according to the OARL radio list
''' choice, and passes two groups of text boxes to YB. Page_Load hides OADR on the first request
''' only, and after that OARL_SelectedIndexChanged alone sets its visibility. POSTON1 and POSTON2
''' each pass one group of four text boxes to YB.YNADDR, which receives the boxes themselves rather
''' than their text. The validators R1–R7, NR1–NR7 and RegularExpressionValidator1 feed
''' Page.IsValid, which Check_ServerClick tests.
''' </summary>
Public Class REG
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' First of the four boxes POSTON1 passes to YB.YNADDR, followed by TKEN, TSIKU and TADDR in
    ''' that order.
    ''' </summary>
    Protected WithEvents YUBIN As System.Web.UI.WebControls.TextBox
    Protected WithEvents R2 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents R1 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents R3 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents R4 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents R5 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents POSTON2 As System.Web.UI.WebControls.Button
    Protected WithEvents R6 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents R7 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents NR1 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents NR2 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents POSTON1 As System.Web.UI.WebControls.Button
    Protected WithEvents NR3 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents NR4 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents NR5 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents Check As System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents NR6 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents NR7 As System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents RegularExpressionValidator1 As System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents OADR As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents Label7 As System.Web.UI.WebControls.Label
    Protected WithEvents NAME As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label10 As System.Web.UI.WebControls.Label
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    ''' <summary>
    ''' First of the four boxes POSTON2 passes to YB.YNADDR, followed by NKEN, NSIKU and NADDR, in
    ''' the same order as the first group.
    ''' </summary>
    Protected WithEvents NYUBIN As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label2 As System.Web.UI.WebControls.Label
    Protected WithEvents Label3 As System.Web.UI.WebControls.Label
    Protected WithEvents Label4 As System.Web.UI.WebControls.Label
    Protected WithEvents NSIKU As System.Web.UI.WebControls.TextBox
    Protected WithEvents REGIMG1 As System.Web.UI.WebControls.Image
    Protected WithEvents Label5 As System.Web.UI.WebControls.Label
    Protected WithEvents Label8 As System.Web.UI.WebControls.Label
    Protected WithEvents NADDR As System.Web.UI.WebControls.TextBox
    Protected WithEvents TEL As System.Web.UI.WebControls.TextBox
    Protected WithEvents EMAIL As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label6 As System.Web.UI.WebControls.Label
    Protected WithEvents NKEN As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label9 As System.Web.UI.WebControls.Label
    Protected WithEvents Label11 As System.Web.UI.WebControls.Label
    Protected WithEvents TKEN As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label12 As System.Web.UI.WebControls.Label
    Protected WithEvents NNAME As System.Web.UI.WebControls.TextBox
    Protected WithEvents TSIKU As System.Web.UI.WebControls.TextBox
    Protected WithEvents TADDR As System.Web.UI.WebControls.TextBox
    Protected WithEvents REGIMG2 As System.Web.UI.WebControls.Image
    Protected WithEvents NTEL As System.Web.UI.WebControls.TextBox
    Protected WithEvents OARL As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents NEMAIL As System.Web.UI.WebControls.TextBox
    Protected WithEvents Label14 As System.Web.UI.WebControls.Label
    Protected WithEvents Label13 As System.Web.UI.WebControls.Label
    ''' <summary>
    ''' A YUBIN instance is created with each page object, so each request gets a new one, and both
    ''' button handlers use that same instance.
    ''' </summary>
    Public YB As New YUBIN


#Region " Web フォーム デザイナで生成されたコード "

    '該当するサポートに対するサンプル プロジェクト
    'WebDev サンプル ウィンドウの [フォーム デザイナサポート] を参照してくだ
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    ''' <summary>
    ''' InitializeComponent has an empty body, so this handler does nothing beyond that call.
    ''' </summary>
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: このメソッドの呼び出しは Web フォーム デザイナで必要です。
        'コード エディタを使ってこのメソッドを変更しないでください。
        InitializeComponent()
    End Sub

#End Region


    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' OADR is hidden only on the first, non-postback request, so on later requests this
        ' handler does not override the choice made through OARL_SelectedIndexChanged.
        If Not Me.IsPostBack Then
            Me.OADR.Visible = False
        End If
    End Sub

    Private Sub OARL_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OARL.SelectedIndexChanged
        ' The item's Value string is compared with the number 2, so selecting an item whose value
        ' is "2" shows OADR, and any other selection, such as "1", hides it.
        If Me.OARL.SelectedItem.Value = 2 Then
            Me.OADR.Visible = True
        Else
            Me.OADR.Visible = False
        End If

    End Sub

    Private Sub POSTON1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSTON1.Click
        ' Passes the first group (YUBIN, TKEN, TSIKU, TADDR). YNADDR receives the controls
        ' themselves, so any change it makes reaches the page through these references.
        YB.YNADDR(Me.YUBIN, Me.TKEN, Me.TSIKU, Me.TADDR)
    End Sub

    Private Sub POSTON2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSTON2.Click
        ' Makes the same call with the N-prefixed group, so the two buttons act on separate sets
        ' of boxes through the same YB object.
        YB.YNADDR(Me.NYUBIN, Me.NKEN, Me.NSIKU, Me.NADDR)
    End Sub

    Private Sub Check_ServerClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check.ServerClick
        ' IsValid reports the combined result of the page's validators as run for this postback.
        If Me.IsValid Then
        End If
    End Sub

End Class
