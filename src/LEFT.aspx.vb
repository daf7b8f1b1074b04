''' <summary>
''' Page with fourteen image buttons, TB1 to TB14. On every request, each button is given its pair
''' of image files through the shared CCNT helper. A click on button N hands the request, on the
''' server, to PLIST.ASPX with ID=N, so the button number becomes the ID the list page receives. On
''' a postback Page_Load runs before the click handlers, so the images are set even on the request
''' that then transfers away.
''' </summary>
Public Class LEFT
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' One CCONT instance is created with each page object, so once per request, and all fourteen
    ''' RLBTN calls in Page_Load share it.
    ''' </summary>
    Public CCNT As New CCONT
    
#Region " Web フォーム デザイナで生成されたコード "

    '呼び出しは Web フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'この位置にユーザー コードを記述して Page の初期化を行ってください
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' This runs on the first load and on every postback, ahead of any TBn_Click handler, so every
    ''' button gets its images set again on each request. Adding a button means adding both a call
    ''' here and a matching TBn_Click handler.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each call passes the button and two file names that differ only by the _2 suffix; TB1
        ' gets bo1.gif and bo1_2.gif, TB14 gets bo14.gif and bo14_2.gif. The number in the file
        ' names must stay in step with the button number.
        CCNT.RLBTN(TB1, "bo1.gif", "bo1_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB2, "bo2.gif", "bo2_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB3, "bo3.gif", "bo3_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB4, "bo4.gif", "bo4_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB5, "bo5.gif", "bo5_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB6, "bo6.gif", "bo6_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB7, "bo7.gif", "bo7_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB8, "bo8.gif", "bo8_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB9, "bo9.gif", "bo9_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB10, "bo10.gif", "bo10_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB11, "bo11.gif", "bo11_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB12, "bo12.gif", "bo12_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB13, "bo13.gif", "bo13_2.gif") ' ボタンイメージ関数
        CCNT.RLBTN(TB14, "bo14.gif", "bo14_2.gif") ' ボタンイメージ関数
    End Sub

    ''' <summary>
    ''' Server.Transfer runs PLIST.ASPX within the same request, so the browser address does not
    ''' change, and it ends this page's processing. The query string carries ID=1, the same number
    ''' as the button. The handlers below repeat this pattern up to TB14 with ID=14.
    ''' </summary>
    Private Sub TB1_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB1.Click
        Server.Transfer("PLIST.ASPX?ID=1")
    End Sub

    Private Sub TB2_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB2.Click
        Server.Transfer("PLIST.ASPX?ID=2")
    End Sub

    Private Sub TB3_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB3.Click
        Server.Transfer("PLIST.ASPX?ID=3")
    End Sub

    Private Sub TB4_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB4.Click
        Server.Transfer("PLIST.ASPX?ID=4")
    End Sub

    Private Sub TB5_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB5.Click
        Server.Transfer("PLIST.ASPX?ID=5")
    End Sub

    Private Sub TB6_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB6.Click
        Server.Transfer("PLIST.ASPX?ID=6")
    End Sub

    Private Sub TB7_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB7.Click
        Server.Transfer("PLIST.ASPX?ID=7")
    End Sub

    Private Sub TB8_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB8.Click
        Server.Transfer("PLIST.ASPX?ID=8")
    End Sub

    Private Sub TB9_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB9.Click
        Server.Transfer("PLIST.ASPX?ID=9")
    End Sub

    Private Sub TB10_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB10.Click
        Server.Transfer("PLIST.ASPX?ID=10")
    End Sub

    Private Sub TB11_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB11.Click
        Server.Transfer("PLIST.ASPX?ID=11")
    End Sub

    Private Sub TB12_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB12.Click
        Server.Transfer("PLIST.ASPX?ID=12")
    End Sub

    Private Sub TB13_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB13.Click
        Server.Transfer("PLIST.ASPX?ID=13")
    End Sub

    Private Sub TB14_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles TB14.Click
        Server.Transfer("PLIST.ASPX?ID=14")
    End Sub
End Class
