' Runs a drill-down search page where five radio-button lists (SAKE, NOMI, AMA, KAKAKU, SIZE)
' narrow a DataView of the 酒完成表 table one criterion at a time. The view and the accumulated filter
' text are kept in session as PVIEW and BFIL. The flags SX(1) to SX(5) record which lists have
' already been chosen. Each selection handler locks its list and extends the filter. It then
' prunes the unused lists so only options that still match at least one row remain. First load and
' the clear button rebuild everything the same way, and the search button passes the filter on to
' SELIST.ASPX.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Public Class SEARCH
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Used by the first-load and reset paths and by SAKEIN to fill the datasets those paths read.
    ''' </summary>
    Public DC As New DATACON
#Region " Web フォーム デザイナで生成されたコード "

    'この呼び出しは Web フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: このメソッド呼び出しは Web フォーム デザイナで必要です。
        'コード エディタを使って変更しないでください。
        InitializeComponent()
    End Sub

#End Region
    ''' <summary>
    ''' Only the first request builds state; on postbacks the selection handlers work on the
    ''' DataView already held in session.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AC As Integer
        If IsPostBack = False Then
            Dim SPV As New PVSET
            Dim PVC As New DataView
            ' DC.FDPV is given the empty PVSET, and the view is then bound to its 酒完成表 table. The
            ' view object itself goes into session so later postbacks keep filtering the same
            ' instance.
            DC.FDPV(SPV)
            PVC.Table = SPV.Tables("酒完成表")
            Session("PVIEW") = PVC
            ' ACNT keeps the unfiltered total, while NCNT is rewritten after every selection.
            ACNT.Text = PVC.Count
            NCNT.Text = PVC.Count
            SAKEIN(SAKE)
            NOMIIN(NOMI)
            AMAIN(AMA)
            KAKAKUIN(KAKAKU)
            SIZEIN(SIZE)
            ' BFIL starts empty so the first criterion is written with no leading AND.
            Session("BFIL") = ""
            AC = 1
            ' Clears SX(1) through SX(5); the loop stops when AC reaches 6. A zero flag means that
            ' list is still open and may be pruned.
            Do Until AC = 6
                Session("SX(" & AC & ")") = 0
                AC = AC + 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Every handler keeps the same order: lock the list, set its flag, set RowFilter to BFIL plus
    ''' the new condition, and copy the result back into BFIL. It then prunes the open lists, and
    ''' only at the end appends " AND ". The pruning routines add their own leading AND, so
    ''' appending earlier would double it. For example, choosing ID 3 with BFIL empty gives the
    ''' filter "酒種ID = 3", and BFIL ends as "酒種ID = 3 AND ".
    ''' </summary>
    Private Sub SAKE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SAKE.SelectedIndexChanged
        Dim SAKEV, SAKET
        ' Value and text are copied before OWNCLR clears the list, since the selected item no
        ' longer exists afterwards.
        SAKEV = SAKE.SelectedItem.Value
        SAKET = SAKE.SelectedItem.Text
        OWNCLR(SAKE, SAKEV, SAKET)
        Session("SX(1)") = 1
        ' Session values are typed Object, so RowFilter and Count are reached through late
        ' binding.
        Session("PVIEW").RowFilter = Session("BFIL") & "酒種ID = " & SAKEV
        Session("BFIL") = Session("PVIEW").RowFilter
        NCNT.Text = Session("PVIEW").Count
        ' Each SX test skips a list already fixed to one item; this handler's own list was just
        ' flagged, so it is never pruned here.
        If Session("SX(2)") = 0 Then
            NOMICH(Session("PVIEW"), NOMI, Session("BFIL"))
        End If
        If Session("SX(3)") = 0 Then
            AMACH(Session("PVIEW"), AMA, Session("BFIL"))
        End If
        If Session("SX(4)") = 0 Then
            KAKAKUCH(Session("PVIEW"), KAKAKU, Session("BFIL"))
        End If
        If Session("SX(5)") = 0 Then
            SIZECH(Session("PVIEW"), SIZE, Session("BFIL"))
        End If
        Session("BFIL") = Session("BFIL") & " AND "
    End Sub

    Private Sub NOMI_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NOMI.SelectedIndexChanged
        Dim NOMIV, NOMIT
        NOMIV = NOMI.SelectedItem.Value
        NOMIT = NOMI.SelectedItem.Text
        OWNCLR(NOMI, NOMIV, NOMIT)
        Session("SX(2)") = 1
        ' The option value is a column name tested as a Boolean, e.g. "冷 = TRUE".
        Session("PVIEW").RowFilter = Session("BFIL") & NOMIV & " = TRUE"
        NCNT.Text = Session("PVIEW").Count
        Session("BFIL") = Session("PVIEW").RowFilter
        If Session("SX(1)") = 0 Then
            SAKECH(Session("PVIEW"), SAKE, Session("BFIL"))
        End If
        If Session("SX(3)") = 0 Then
            AMACH(Session("PVIEW"), AMA, Session("BFIL"))
        End If
        If Session("SX(4)") = 0 Then
            KAKAKUCH(Session("PVIEW"), KAKAKU, Session("BFIL"))
        End If
        If Session("SX(5)") = 0 Then
            SIZECH(Session("PVIEW"), SIZE, Session("BFIL"))
        End If
        Session("BFIL") = Session("BFIL") & " AND "
    End Sub

    Private Sub AMA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AMA.SelectedIndexChanged
        Dim AMAV, AMAT
        AMAV = AMA.SelectedItem.Value
        AMAT = AMA.SelectedItem.Text
        OWNCLR(AMA, AMAV, AMAT)
        Session("SX(3)") = 1
        ' Values 1 to 5 from AMAIN are compared with the 甘辛 column.
        Session("PVIEW").RowFilter = Session("BFIL") & "甘辛 = " & AMAV
        NCNT.Text = Session("PVIEW").Count
        Session("BFIL") = Session("PVIEW").RowFilter
        If Session("SX(1)") = 0 Then
            SAKECH(Session("PVIEW"), SAKE, Session("BFIL"))
        End If
        If Session("SX(2)") = 0 Then
            NOMICH(Session("PVIEW"), NOMI, Session("BFIL"))
        End If
        If Session("SX(4)") = 0 Then
            KAKAKUCH(Session("PVIEW"), KAKAKU, Session("BFIL"))
        End If
        If Session("SX(5)") = 0 Then
            SIZECH(Session("PVIEW"), SIZE, Session("BFIL"))
        End If
        Session("BFIL") = Session("BFIL") & " AND "
    End Sub

    Private Sub KAKAKU_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KAKAKU.SelectedIndexChanged
        Dim KAKAKUV, KAKAKUT
        KAKAKUV = KAKAKU.SelectedItem.Value
        KAKAKUT = KAKAKU.SelectedItem.Text
        OWNCLR(KAKAKU, KAKAKUV, KAKAKUT)
        Session("SX(4)") = 1
        ' The option value is already a complete range expression on 小売価格, so it is appended with
        ' no column name.
        Session("PVIEW").RowFilter = Session("BFIL") & KAKAKUV
        NCNT.Text = Session("PVIEW").Count
        Session("BFIL") = Session("PVIEW").RowFilter
        If Session("SX(1)") = 0 Then
            SAKECH(Session("PVIEW"), SAKE, Session("BFIL"))
        End If
        If Session("SX(2)") = 0 Then
            NOMICH(Session("PVIEW"), NOMI, Session("BFIL"))
        End If
        If Session("SX(3)") = 0 Then
            AMACH(Session("PVIEW"), AMA, Session("BFIL"))
        End If
        If Session("SX(5)") = 0 Then
            SIZECH(Session("PVIEW"), SIZE, Session("BFIL"))
        End If
        Session("BFIL") = Session("BFIL") & " AND "
    End Sub

    Private Sub SIZE_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SIZE.SelectedIndexChanged
        Dim SIZEV, SIZET
        SIZEV = SIZE.SelectedItem.Value
        SIZET = SIZE.SelectedItem.Text
        OWNCLR(SIZE, SIZEV, SIZET)
        Session("SX(5)") = 1
        ' As with price, the value is a complete range expression on 容量.
        Session("PVIEW").RowFilter = Session("BFIL") & SIZEV
        NCNT.Text = Session("PVIEW").Count
        Session("BFIL") = Session("PVIEW").RowFilter
        If Session("SX(1)") = 0 Then
            SAKECH(Session("PVIEW"), SAKE, Session("BFIL"))
        End If
        If Session("SX(2)") = 0 Then
            NOMICH(Session("PVIEW"), NOMI, Session("BFIL"))
        End If
        If Session("SX(3)") = 0 Then
            AMACH(Session("PVIEW"), AMA, Session("BFIL"))
        End If
        If Session("SX(4)") = 0 Then
            KAKAKUCH(Session("PVIEW"), KAKAKU, Session("BFIL"))
        End If
        Session("BFIL") = Session("BFIL") & " AND "
    End Sub

    ''' <summary>
    ''' Repeats the first-load setup, reloading the data and restoring every list to its full,
    ''' enabled set of options, so all earlier choices and pruning are discarded.
    ''' </summary>
    Private Sub CLB_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles CLB.Click
        Dim AC As Integer
        Dim SPV As New PVSET
        Dim PVC As New DataView
        DC.FDPV(SPV)
        PVC.Table = SPV.Tables("酒完成表")
        Session("PVIEW") = PVC
        ACNT.Text = Session("PVIEW").Count
        NCNT.Text = Session("PVIEW").Count
        SAKEIN(SAKE)
        NOMIIN(NOMI)
        AMAIN(AMA)
        KAKAKUIN(KAKAKU)
        SIZEIN(SIZE)
        Session("BFIL") = ""
        AC = 1
        Do Until AC = 6
            Session("SX(" & AC & ")") = 0
            AC = AC + 1
        Loop
    End Sub

    ''' <summary>
    ''' With no selection BFIL is empty and fails the length test, so it stays empty. Otherwise the
    ''' last four characters of the trailing " AND " are cut, keeping its leading space: "甘辛 = 3 AND
    ''' " becomes "甘辛 = 3 ".
    ''' </summary>
    Private Sub SRB_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles SRB.Click
        If Len(Session("BFIL")) > 4 Then
            Session("BFIL") = Mid(Session("BFIL"), 1, Len(Session("BFIL")) - 4)
        End If
        ' The accumulated filter text is passed to SELIST.ASPX as the BFIL query value.
        Response.Redirect("SELIST.ASPX?BFIL=" & Session("BFIL"))
    End Sub

    ''' <summary>
    ''' Unlike the other lists, these options come from data. DC.FDCA is given a CASET, and the list
    ''' binds to its 酒カテゴリ table, showing 酒種 and submitting ID. That ID is what the handler and
    ''' SAKECH compare with 酒種ID.
    ''' </summary>
    Sub SAKEIN(ByVal RL As RadioButtonList)
        RL.Items.Clear()
        ' Re-enabling matters after a reset, because OWNCLR leaves chosen lists disabled.
        RL.Enabled = True
        Dim CAS As New CASET
        DC.FDCA(CAS)
        RL.DataSource = CAS
        RL.DataMember = "酒カテゴリ"
        RL.DataTextField = "酒種"
        RL.DataValueField = "ID"
        RL.DataBind()
    End Sub

    ''' <summary>
    ''' Each value is a column name that the handler and NOMICH compare with TRUE; the text shows a
    ''' temperature range.
    ''' </summary>
    Sub NOMIIN(ByVal RL As RadioButtonList)
        RL.Items.Clear()
        RL.Enabled = True
        RL.Items.Add(New ListItem("ロック(0～5度)", "ロック"))
        RL.Items.Add(New ListItem("冷(5～10度)", "冷"))
        RL.Items.Add(New ListItem("常温(室温)", "常温"))
        RL.Items.Add(New ListItem("ぬる燗(35～40度)", "ぬる燗"))
        RL.Items.Add(New ListItem("熱燗(45～50度)", "熱燗"))
    End Sub

    Sub AMAIN(ByVal RL As RadioButtonList)
        RL.Items.Clear()
        RL.Enabled = True
        RL.Items.Add(New ListItem("甘い", "1"))
        RL.Items.Add(New ListItem("ちょい甘", "2"))
        RL.Items.Add(New ListItem("普通", "3"))
        RL.Items.Add(New ListItem("ちょい辛", "4"))
        RL.Items.Add(New ListItem("辛い", "5"))
    End Sub

    ''' <summary>
    ''' Values are ready-made filter fragments on 小売価格 whose bounds do not overlap, e.g. 1999
    ''' matches only the second band and 2000 only the third.
    ''' </summary>
    Sub KAKAKUIN(ByVal RL As RadioButtonList)
        RL.Items.Clear()
        RL.Enabled = True
        RL.Items.Add(New ListItem("1,000円未満", "小売価格 < 1000"))
        RL.Items.Add(New ListItem("1,000円～1,999円", "小売価格 >= 1000 AND 小売価格 <= 1999"))
        RL.Items.Add(New ListItem("2,000円～2,999円", "小売価格 >= 2000 AND 小売価格 <=  2999"))
        RL.Items.Add(New ListItem("3,000円～4,999円", "小売価格 >= 3000 AND 小売価格 <=  4999"))
        RL.Items.Add(New ListItem("5,000円～9,999円", "小売価格 >= 5000 AND 小売価格 <=  9999"))
        RL.Items.Add(New ListItem("10,000円以上", "小売価格 >= 10000"))
    End Sub

    ''' <summary>
    ''' Values are ready-made filter fragments on 容量, built like the price bands: 399 matches only
    ''' the second band and 400 only the third.
    ''' </summary>
    Sub SIZEIN(ByVal RL As RadioButtonList)
        RL.Items.Clear()
        RL.Enabled = True
        RL.Items.Add(New ListItem("200ml未満", "容量 < 200"))
        RL.Items.Add(New ListItem("200ml～399ml", "容量 >= 200 AND 容量 <= 399"))
        RL.Items.Add(New ListItem("400ml～749ml", "容量 >= 400 AND 容量 <= 749"))
        RL.Items.Add(New ListItem("750ml～999ml", "容量 >= 750 AND 容量 <= 999"))
        RL.Items.Add(New ListItem("1000ml～1499ml", "容量 >= 1000 AND 容量 <= 1499"))
        RL.Items.Add(New ListItem("1500ml以上", "容量 >= 1500"))
    End Sub

    ''' <summary>
    ''' Removes options that would leave zero rows if added to the current filter. Callers always
    ''' pass a non-empty BFIL without its trailing AND, so each test adds " AND " itself. For
    ''' example, with BFIL "冷 = TRUE", option ID 2 is tested as "冷 = TRUE AND 酒種ID = 2".
    ''' </summary>
    Sub SAKECH(ByVal PVIEW As DataView, ByVal RL As RadioButtonList, ByVal BFIL As String)
        Dim N, ICNT, INDX As Integer
        ICNT = 0
        Dim LIST() As Integer
        For N = 0 To RL.Items.Count - 1
            PVIEW.RowFilter = BFIL & " AND 酒種ID = " & RL.Items(N).Value
            If PVIEW.Count = 0 Then
                ReDim Preserve LIST(ICNT)
                LIST(ICNT) = N
                ICNT = ICNT + 1
            End If
            ' Resetting after each test means the view is left filtered by BFIL alone when the
            ' loop ends.
            PVIEW.RowFilter = BFIL
        Next
        ' LIST stays Nothing when every option still matched, so nothing is removed.
        If LIST Is Nothing Then
        Else
            INDX = 0
            ' Indexes in LIST are ascending, and each removal shifts later items down by one, so
            ' INDX is subtracted. For example, recorded 1 and 3 become RemoveAt(1) then
            ' RemoveAt(2).
            For N = 0 To LIST.GetUpperBound(0)
                RL.Items.RemoveAt(LIST(N) - INDX)
                INDX = INDX + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pruning as SAKECH, but each option's column name is tested against TRUE.
    ''' </summary>
    Sub NOMICH(ByVal PVIEW As DataView, ByVal RL As RadioButtonList, ByVal BFIL As String)
        Dim N, ICNT, INDX As Integer
        ICNT = 0
        Dim LIST() As Integer
        For N = 0 To RL.Items.Count - 1
            PVIEW.RowFilter = BFIL & " AND " & RL.Items(N).Value & " = TRUE"
            If PVIEW.Count = 0 Then
                ReDim Preserve LIST(ICNT)
                LIST(ICNT) = N
                ICNT = ICNT + 1
            End If
            PVIEW.RowFilter = BFIL
        Next
        If LIST Is Nothing Then
        Else
            INDX = 0
            For N = 0 To LIST.GetUpperBound(0)
                RL.Items.RemoveAt(LIST(N) - INDX)
                INDX = INDX + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pruning as SAKECH, testing each sweetness value against the 甘辛 column.
    ''' </summary>
    Sub AMACH(ByVal PVIEW As DataView, ByVal RL As RadioButtonList, ByVal BFIL As String)
        Dim N, ICNT, INDX As Integer
        ICNT = 0
        Dim LIST() As Integer
        For N = 0 To RL.Items.Count - 1
            PVIEW.RowFilter = BFIL & " AND 甘辛 = " & RL.Items(N).Value
            If PVIEW.Count = 0 Then
                ReDim Preserve LIST(ICNT)
                LIST(ICNT) = N
                ICNT = ICNT + 1
            End If
            PVIEW.RowFilter = BFIL
        Next
        If LIST Is Nothing Then
        Else
            INDX = 0
            For N = 0 To LIST.GetUpperBound(0)
                RL.Items.RemoveAt(LIST(N) - INDX)
                INDX = INDX + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pruning as SAKECH, appending each option's full range expression after AND.
    ''' </summary>
    Sub KAKAKUCH(ByVal PVIEW As DataView, ByVal RL As RadioButtonList, ByVal BFIL As String)
        Dim N, ICNT, INDX As Integer
        ICNT = 0
        Dim LIST() As Integer
        For N = 0 To RL.Items.Count - 1
            PVIEW.RowFilter = BFIL & " AND " & RL.Items(N).Value
            If PVIEW.Count = 0 Then
                ReDim Preserve LIST(ICNT)
                LIST(ICNT) = N
                ICNT = ICNT + 1
            End If
            PVIEW.RowFilter = BFIL
        Next
        If LIST Is Nothing Then
        Else
            INDX = 0
            For N = 0 To LIST.GetUpperBound(0)
                RL.Items.RemoveAt(LIST(N) - INDX)
                INDX = INDX + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same pruning as KAKAKUCH, using the size range expressions.
    ''' </summary>
    Sub SIZECH(ByVal PVIEW As DataView, ByVal RL As RadioButtonList, ByVal BFIL As String)
        Dim N, ICNT, INDX As Integer
        ICNT = 0
        Dim LIST() As Integer
        For N = 0 To RL.Items.Count - 1
            PVIEW.RowFilter = BFIL & " AND " & RL.Items(N).Value
            If PVIEW.Count = 0 Then
                ReDim Preserve LIST(ICNT)
                LIST(ICNT) = N
                ICNT = ICNT + 1
            End If
            PVIEW.RowFilter = BFIL
        Next
        If LIST Is Nothing Then
        Else
            INDX = 0
            For N = 0 To LIST.GetUpperBound(0)
                RL.Items.RemoveAt(LIST(N) - INDX)
                INDX = INDX + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Leaves only the chosen item, preselected and disabled, so the list cannot raise another
    ''' change and the choice holds until CLB_Click rebuilds it.
    ''' </summary>
    Sub OWNCLR(ByVal RL As RadioButtonList, ByVal OVALUE As String, ByVal OTEXT As String)
        RL.Items.Clear()
        RL.Items.Add(New ListItem(OTEXT, OVALUE))
        RL.Items(0).Selected = True
        RL.Enabled = False
    End Sub
End Class
