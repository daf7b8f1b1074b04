' Application class in which only Session_Start does any work. At the start of each user session
' it builds a DataView over one table of a new UMSET data set. It then keeps that view in session
' state under the key "Sbview", where later requests in the same session can read it.
Imports System.Web
Imports System.Web.SessionState
Imports System.Data.OleDb
Imports System.Drawing

Public Class [Global]
    Inherits System.Web.HttpApplication

#Region " コンポーネント デザイナで生成されたコード "

    '注意: 以下のプロシージャは、コンポーネント デザイナの一部として必要です。
    'コンポーネント デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        '初期化する場合は、InitializeComponent() 呼び出しの後に追加します。
    End Sub

    'コンポーネント デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#End Region

    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' アプリケーションが起動されたときに発生します
    End Sub


    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        Dim UMSET1 As New UMSET       ' 空のデータセットのインスタンスを生成

        ' Each session gets its own UMSET and its own view, so a filter or sort one user sets on
        ' the view does not reach another user. Code that reads Session("Sbview") must cast it
        ' back to DataView.
        Dim Sbview1 As New System.Data.DataView
        Sbview1.Table = UMSET1.Tables("売上明細")
        Session("Sbview") = Sbview1
    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' 要求の開始時に発生します
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' 各要求のセキュリティを実行します
    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' エラーの発生時に発生します
    End Sub

    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
        ' セッションの終わりで発生します
    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        ' アプリケーションの終わりで発生します
    End Sub

End Class
