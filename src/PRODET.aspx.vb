''' <summary>
''' Shows one sake product's details, chosen by the ID in the query string, and lets the user pick a
''' size and add it to a basket. On the first load, Page_Load stores the ID in Session("PID") and
''' looks up the product and category rows. It fills the labels, shows one sweet/dry marker and a
''' set of serving-temperature images, and binds the size list. Choosing a size makes SELL visible,
''' which BASIN_Click treats as proof that a size was picked. BASIN_Click then reads the product
''' again through Session("PID"), adds a row to the object held in Session("sbview") and transfers
''' to bas.aspx, so that session entry must already exist.
''' </summary>
Public Class PRODET
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Each handler passes an empty typed dataset to one of its FD* methods before searching that
    ''' dataset with FindByID.
    ''' </summary>
    Public DC As New DATACON

#Region " Web フォーム デザイナで生成されたコード "

    Protected WithEvents PCL As System.Web.UI.WebControls.Label
    Protected WithEvents TB1 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents ACL As System.Web.UI.WebControls.Label
    Protected WithEvents ASL As System.Web.UI.WebControls.Label
    Protected WithEvents SDL As System.Web.UI.WebControls.Label
    Protected WithEvents NSL As System.Web.UI.WebControls.Label
    Protected WithEvents TB2 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents SKL As System.Web.UI.WebControls.Label
    Protected WithEvents SML As System.Web.UI.WebControls.Label
    Protected WithEvents GML As System.Web.UI.WebControls.Label
    Protected WithEvents PI As System.Web.UI.WebControls.Image
    Protected WithEvents BASIN As System.Web.UI.WebControls.ImageButton
    Protected WithEvents SELL As System.Web.UI.WebControls.Label
    Protected WithEvents YKRL As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents TB3 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents PNL As System.Web.UI.WebControls.Label
    Protected WithEvents PTL As System.Web.UI.WebControls.Label
    Protected WithEvents IP As System.Web.UI.WebControls.Panel
    Protected WithEvents TB4 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents YKTBL As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table1 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table2 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table3 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table4 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table5 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table6 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents Table7 As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents AKTBL As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents BL5 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents BL4 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents BL2 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents BL3 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents BL1 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents TEKITBL As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents DIV1 As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents TH5 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents TH4 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents TH3 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents TH2 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents TH1 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents PTTBL As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents PCTBL As System.Web.UI.HtmlControls.HtmlTable
    Protected WithEvents IMG2 As System.Web.UI.HtmlControls.HtmlImage
    Protected WithEvents IMG1 As System.Web.UI.HtmlControls.HtmlImage

    '呼び出し時にデザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'この呼び出しは Web フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsPostBack = False Then
            ' The ID is kept in the session because BASIN_Click runs on a postback and looks the
            ' product up again from Session("PID"), not from the query string.
            Session("PID") = Request.QueryString("ID")

            '跳ねてきた詳細リクエストの商品IDを取得
            Dim PVS As New PVSET
            DC.FDPV(PVS)
            ' A missing or unknown ID makes FindByID return Nothing, so the property access on the
            ' next line raises an exception.
            Dim PVR As PVSET.酒完成表Row = PVS.酒完成表.FindByID(Session("PID"))
            PNL.Text = PVR.銘柄

            ' 酒画像 holds a file name that is resolved under the PIMG folder.
            PI.ImageUrl = "PIMG/" & PVR.酒画像
            '表示

            'カテゴリテーブル引く
            Dim CAS As New CASET
            DC.FDCA(CAS)
            ' The category row is found through the product's 酒種ID, and its 酒種 text is shown in
            ' PTL.
            Dim CAR As CASET.酒カテゴリRow = CAS.酒カテゴリ.FindByID(PVR.酒種ID)
            PTL.Text = CAR.酒種     '酒種をラベルへ
            PCL.Text = PVR.特徴
            GML.Text = PVR.原料米
            SML.Text = PVR.精米歩合
            SKL.Text = PVR.使用酵母
            NSL.Text = PVR.日本酒度
            SDL.Text = PVR.酸度
            ASL.Text = PVR.アミノ酸度
            ACL.Text = PVR.アルコール度

            '画像
            PI.ImageUrl = "PIMG/" & PVR.酒画像

            '甘辛マーク
            Dim KCOL As New Collection
            KCOL.Add(BL1)
            KCOL.Add(BL2)
            KCOL.Add(BL3)
            KCOL.Add(BL4)
            KCOL.Add(BL5)
            Dim KI As Integer
            ' The Collection is 1-based, so 甘辛 must be 1 to 5. A value of 3, for example, hides
            ' all five markers and then shows only BL3, and a value outside that range throws.
            For KI = 1 To KCOL.Count
                KCOL(KI).VISIBLE = False
            Next
            KCOL(PVR.甘辛).VISIBLE = True



            'システムに合わせて表示する項目、しない項目

            '複数のコントロールをコレクションに追加
            Dim COL As New Collection
            COL.Add(TB1)
            COL.Add(TB2)
            COL.Add(TB3)
            COL.Add(TB4)
            COL.Add(TH1)
            COL.Add(TH2)
            COL.Add(TH3)
            COL.Add(TH4)
            COL.Add(TH5)
            Dim I As Integer
            ' Positions 1 to 4 are TB1 to TB4 and positions 5 to 9 are TH1 to TH5. Everything is
            ' hidden first, so only the images chosen below appear.
            For I = 1 To COL.Count
                COL(I).VISIBLE = False
            Next

            ' The five temperatures run in order ロック, 冷, 常温, ぬる燗, 熱燗. TBn shows when temperature n
            ' and the next one are both set, and THn shows when temperature n is set but neither
            ' neighbour is.
            If PVR.ロック = True Then
                If PVR.冷 = True Then
                    COL(1).VISIBLE = True
                Else
                    COL(5).VISIBLE = True
                End If
            End If
            ' For example, if only 冷 and 常温 are set, TB2 is shown and TH2 and TH3 stay hidden. If
            ' only 常温 is set, TH3 alone is shown.
            If PVR.冷 = True Then
                If PVR.常温 = True Then
                    COL(2).VISIBLE = True
                Else
                    If PVR.ロック = False Then
                        COL(6).VISIBLE = True
                    End If
                End If
            End If

            If PVR.常温 = True Then
                If PVR.ぬる燗 = True Then
                    COL(3).VISIBLE = True
                Else
                    If PVR.冷 = False Then
                        COL(7).VISIBLE = True
                    End If
                End If
            End If


            If PVR.ぬる燗 = True Then
                If PVR.熱燗 = True Then
                    COL(4).VISIBLE = True
                Else
                    If PVR.常温 = False Then
                        COL(8).VISIBLE = True
                    End If
                End If
            End If

            If PVR.熱燗 = True Then
                If PVR.ぬる燗 = False Then
                    COL(9).VISIBLE = True
                End If
            End If

            '容量リスト
            Dim PMS As New PMSET
            Dim DV As New DataView
            DC.FDPM(PMS)
            DV.Table = PMS.Tables("商品表")
            ' Only the size rows belonging to this product's 酒ID stay in the view.
            DV.RowFilter = "酒ID = " & PVR.酒ID
            Dim J As Integer
            For J = 0 To DV.Count - 1
                ' Fills the サイズ display text for each filtered row; 容量 720 and 小売価格 1500 give
                ' "720ml／1500円".
                DV(J).Item("サイズ") = DV(J).Item("容量") & "ml／" & DV(J).Item("小売価格") & "円"
            Next
            ' Sorting after the loop keeps the indexes used above stable while the list still
            ' appears in ascending order of volume.
            DV.Sort = "容量 ASC"
            YKRL.DataSource = DV

            ' DataTextFieldプロパティを設定します。
            YKRL.DataTextField = "サイズ"

            ' DataValueFieldプロパティを設定します。
            YKRL.DataValueField = "ID"

            ' データをバインドします。
            YKRL.DataBind()

            ' SELL stays hidden until a size is selected, and BASIN_Click reads that state.
            SELL.Visible = False

        End If
    End Sub

    Private Sub YKRL_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YKRL.SelectedIndexChanged
        SELL.Visible = True
        SELL.Text = "選択されているのは:" & YKRL.SelectedItem.Text & "です"
    End Sub

    Private Sub BASIN_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BASIN.Click
        ' A hidden SELL, or SELL still showing the prompt, means no size has been chosen, so
        ' repeated clicks keep showing the prompt.
        If SELL.Visible = False Or SELL.Text = "容量を選択してください。" Then
            SELL.Visible = True
            SELL.Text = "容量を選択してください。"
        Else

            Dim PMS As New PMSET
            DC.FDPM(PMS)
            Dim PMR As PMSET.商品表Row
            PMR = PMS.商品表.FindByID(CInt(YKRL.SelectedItem.Value))
            Dim PVS As New PVSET
            DC.FDPV(PVS)
            Dim PVR As PVSET.酒完成表Row = PVS.酒完成表.FindByID(Session("PID"))

            Dim CS As New CASET
            DC.FDCA(CS)
            Dim CAR As CASET.酒カテゴリRow = CS.酒カテゴリ.FindByID(PVR.酒種ID)

            ' AddNew is called late-bound on the session object; the row is committed by EndEdit
            ' with 注文数 set to 1, so 金額 equals one unit price.
            Dim drv As DataRowView = Session("sbview").AddNew
            drv.BeginEdit()
            drv.Item("商品ID") = PMR.ID
            drv.Item("商品名") = PVR.銘柄
            drv.Item("種類") = CAR.酒種
            drv.Item("容量") = PMR.容量
            drv.Item("単価") = PMR.小売価格
            drv.Item("注文数") = 1
            drv.Item("金額") = PMR.小売価格
            drv.EndEdit()

            ' Server.Transfer hands the current request to bas.aspx on the server, so the
            ' browser's URL does not change.
            Server.Transfer("bas.aspx")

        End If
    End Sub
End Class
