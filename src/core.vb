Imports System.Data.OleDb

''' <summary>
''' Builds six OleDbDataAdapters and the YUBIND command in InitializeComponent, all on the one
''' PronetCon connection. Each adapter's table mapping renames the default "Table" result, so Fill
''' creates a DataTable under the Japanese table name.
''' </summary>
Public Class core
    Inherits System.ComponentModel.Component

#Region " コンポーネント デザイナで生成されたコード "

    ''' <summary>
    ''' Adding to Container means that disposing the container also disposes this component.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' Runs InitializeComponent before the component joins the container.
        MyClass.New()

        'コンテナに追加します。
        Container.Add(Me)
    End Sub

    ''' <summary>
    ''' Every adapter and command field stays Nothing until InitializeComponent runs here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        '初期化はInitComponent() 呼び出しの後に追加します。

    End Sub

    'コンポーネントは Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, so owned components are released only on an
        ' explicit Dispose.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、コンポーネント デザイナで必要です。
    'コンポーネント デザイナを使用して修正できます。
    'コード エディタを使って修正しないでください。
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Parameters are positional, so their Add order must match the ? order. Each nullable original
    ''' column takes two, because "? IS NULL" uses its own placeholder. If the row changed in the
    ''' database, no row matches and Update raises a concurrency error.
    ''' </summary>
    Friend WithEvents NIADP As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Insert and update write ID from the row, so callers must set it.
    ''' </summary>
    Friend WithEvents CAADP As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' This adapter and PLVADP have no update or delete command, so Update fails on modified or
    ''' deleted rows.
    ''' </summary>
    Friend WithEvents PVADP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents PLVADP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Fills 商品表. Its update and delete match only on ID, サイズ and 小売価格, so a change made elsewhere
    ''' to 酒ID, 特売価格 or 容量 alone does not stop the write.
    ''' </summary>
    Friend WithEvents PMADP As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Concurrency checks compare only ID, 商品名, 容量 and 種類, so other columns changed elsewhere are
    ''' overwritten.
    ''' </summary>
    Friend WithEvents UMADP As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Only Connection is set here, so CommandText must be given before this command runs.
    ''' </summary>
    Friend WithEvents YUBIND As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Uses the Jet 4.0 provider on a single .mdb file. Share Deny None lets other processes open
    ''' the file at the same time.
    ''' </summary>
    Friend WithEvents PronetCon As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Belongs to NIADP and takes 7 parameters: 2 SET values, Original_ID, then two each for 内容 and
    ''' 日付.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' INSERT leaves out ID, so 商品表 must produce it.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.NIADP = New System.Data.OleDb.OleDbDataAdapter
        Me.CAADP = New System.Data.OleDb.OleDbDataAdapter
        Me.PVADP = New System.Data.OleDb.OleDbDataAdapter
        Me.PLVADP = New System.Data.OleDb.OleDbDataAdapter
        Me.PMADP = New System.Data.OleDb.OleDbDataAdapter
        Me.UMADP = New System.Data.OleDb.OleDbDataAdapter
        Me.YUBIND = New System.Data.OleDb.OleDbCommand
        Me.PronetCon = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        '
        'NIADP
        '
        Me.NIADP.DeleteCommand = Me.OleDbDeleteCommand2
        Me.NIADP.InsertCommand = Me.OleDbInsertCommand4
        Me.NIADP.SelectCommand = Me.OleDbSelectCommand4
        Me.NIADP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "新着情報", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("内容", "内容"), New System.Data.Common.DataColumnMapping("日付", "日付")})})
        Me.NIADP.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'CAADP
        '
        Me.CAADP.DeleteCommand = Me.OleDbDeleteCommand1
        Me.CAADP.InsertCommand = Me.OleDbInsertCommand3
        Me.CAADP.SelectCommand = Me.OleDbSelectCommand3
        Me.CAADP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "酒カテゴリ", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("季節限定", "季節限定"), New System.Data.Common.DataColumnMapping("酒種", "酒種"), New System.Data.Common.DataColumnMapping("大分類", "大分類")})})
        Me.CAADP.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'PVADP
        '
        Me.PVADP.InsertCommand = Me.OleDbInsertCommand2
        Me.PVADP.SelectCommand = Me.OleDbSelectCommand2
        Me.PVADP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "酒完成表", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("アミノ酸度", "アミノ酸度"), New System.Data.Common.DataColumnMapping("アルコール度", "アルコール度"), New System.Data.Common.DataColumnMapping("ぬる燗", "ぬる燗"), New System.Data.Common.DataColumnMapping("ロック", "ロック"), New System.Data.Common.DataColumnMapping("甘辛", "甘辛"), New System.Data.Common.DataColumnMapping("原料米", "原料米"), New System.Data.Common.DataColumnMapping("酸度", "酸度"), New System.Data.Common.DataColumnMapping("使用酵母", "使用酵母"), New System.Data.Common.DataColumnMapping("酒画像", "酒画像"), New System.Data.Common.DataColumnMapping("酒種ID", "酒種ID"), New System.Data.Common.DataColumnMapping("小売価格", "小売価格"), New System.Data.Common.DataColumnMapping("常温", "常温"), New System.Data.Common.DataColumnMapping("精米歩合", "精米歩合"), New System.Data.Common.DataColumnMapping("特徴", "特徴"), New System.Data.Common.DataColumnMapping("特売価格", "特売価格"), New System.Data.Common.DataColumnMapping("日本酒度", "日本酒度"), New System.Data.Common.DataColumnMapping("熱燗", "熱燗"), New System.Data.Common.DataColumnMapping("販売停止", "販売停止"), New System.Data.Common.DataColumnMapping("銘柄", "銘柄"), New System.Data.Common.DataColumnMapping("容量", "容量"), New System.Data.Common.DataColumnMapping("冷", "冷"), New System.Data.Common.DataColumnMapping("酒ID", "酒ID")})})
        '
        'PLVADP
        '
        Me.PLVADP.InsertCommand = Me.OleDbInsertCommand1
        Me.PLVADP.SelectCommand = Me.OleDbSelectCommand1
        Me.PLVADP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "商品一覧", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("酒種", "酒種"), New System.Data.Common.DataColumnMapping("小売価格", "小売価格"), New System.Data.Common.DataColumnMapping("銘柄", "銘柄"), New System.Data.Common.DataColumnMapping("容量", "容量"), New System.Data.Common.DataColumnMapping("酒種ID", "酒種ID")})})
        '
        'PMADP
        '
        Me.PMADP.DeleteCommand = Me.OleDbDeleteCommand3
        Me.PMADP.InsertCommand = Me.OleDbInsertCommand5
        Me.PMADP.SelectCommand = Me.OleDbSelectCommand5
        Me.PMADP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "商品表", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("サイズ", "サイズ"), New System.Data.Common.DataColumnMapping("酒ID", "酒ID"), New System.Data.Common.DataColumnMapping("小売価格", "小売価格"), New System.Data.Common.DataColumnMapping("特売価格", "特売価格"), New System.Data.Common.DataColumnMapping("容量", "容量")})})
        Me.PMADP.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'UMADP
        '
        Me.UMADP.DeleteCommand = Me.OleDbDeleteCommand4
        Me.UMADP.InsertCommand = Me.OleDbInsertCommand6
        Me.UMADP.SelectCommand = Me.OleDbSelectCommand6
        Me.UMADP.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "売上明細", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("金額", "金額"), New System.Data.Common.DataColumnMapping("種類", "種類"), New System.Data.Common.DataColumnMapping("商品ID", "商品ID"), New System.Data.Common.DataColumnMapping("商品名", "商品名"), New System.Data.Common.DataColumnMapping("単価", "単価"), New System.Data.Common.DataColumnMapping("注文数", "注文数"), New System.Data.Common.DataColumnMapping("売上伝票ID", "売上伝票ID"), New System.Data.Common.DataColumnMapping("容量", "容量")})})
        Me.UMADP.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'YUBIND
        '
        Me.YUBIND.Connection = Me.PronetCon
        '
        'PronetCon
        '
        Me.PronetCon.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=C:\Inet" & _
        "pub\wwwroot\MELTARA\bin\vsdemo.mdb;Mode=Share Deny None;Extended Properties=""" & _
        """;Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Passwo" & _
        "rd="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global " & _
        "Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Pa" & _
        "ssword="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False" & _
        ";Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica R" & _
        "epair=False;Jet OLEDB:SFP=False"
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ID, 内容, 日付 FROM 新着情報"
        Me.OleDbSelectCommand4.Connection = Me.PronetCon
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO 新着情報(内容, 日付) VALUES (?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.PronetCon
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("内容", System.Data.OleDb.OleDbType.VarWChar, 0, "内容"))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("日付", System.Data.OleDb.OleDbType.DBDate, 0, "日付"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE 新着情報 SET 内容 = ?, 日付 = ? WHERE (ID = ?) AND (内容 = ? OR ? IS NULL AND 内容 IS NU" & _
        "LL) AND (日付 = ? OR ? IS NULL AND 日付 IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.PronetCon
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("内容", System.Data.OleDb.OleDbType.VarWChar, 0, "内容"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("日付", System.Data.OleDb.OleDbType.DBDate, 0, "日付"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_内容", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内容", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_内容1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内容", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_日付", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "日付", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_日付1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "日付", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM 新着情報 WHERE (ID = ?) AND (内容 = ? OR ? IS NULL AND 内容 IS NULL) AND (日付 =" & _
        " ? OR ? IS NULL AND 日付 IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.PronetCon
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_内容", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内容", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_内容1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "内容", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_日付", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "日付", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_日付1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "日付", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ID, 季節限定, 酒種, 大分類 FROM 酒カテゴリ"
        Me.OleDbSelectCommand3.Connection = Me.PronetCon
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO 酒カテゴリ(ID, 季節限定, 酒種, 大分類) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.PronetCon
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("季節限定", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "季節限定", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒種", System.Data.OleDb.OleDbType.VarWChar, 50, "酒種"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("大分類", System.Data.OleDb.OleDbType.VarWChar, 50, "大分類"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE 酒カテゴリ SET ID = ?, 季節限定 = ?, 酒種 = ?, 大分類 = ? WHERE (ID = ?) AND (大分類 = ? OR" & _
        " ? IS NULL AND 大分類 IS NULL) AND (酒種 = ? OR ? IS NULL AND 酒種 IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.PronetCon
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("季節限定", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "季節限定", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒種", System.Data.OleDb.OleDbType.VarWChar, 50, "酒種"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("大分類", System.Data.OleDb.OleDbType.VarWChar, 50, "大分類"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_大分類", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "大分類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_大分類1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "大分類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_酒種", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "酒種", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_酒種1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "酒種", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM 酒カテゴリ WHERE (ID = ?) AND (大分類 = ? OR ? IS NULL AND 大分類 IS NULL) AND (酒" & _
        "種 = ? OR ? IS NULL AND 酒種 IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.PronetCon
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_大分類", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "大分類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_大分類1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "大分類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_酒種", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "酒種", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_酒種1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "酒種", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ID, 酒種, 小売価格, 銘柄, 容量, 酒種ID FROM 商品一覧"
        Me.OleDbSelectCommand1.Connection = Me.PronetCon
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO 商品一覧(酒種, 小売価格, 銘柄, 容量, 酒種ID) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.PronetCon
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒種", System.Data.OleDb.OleDbType.VarWChar, 50, "酒種"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("小売価格", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("銘柄", System.Data.OleDb.OleDbType.VarWChar, 50, "銘柄"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("容量", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒種ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "酒種ID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT ID, アミノ酸度, [アルコール度], ぬる燗, ロック, 甘辛, 原料米, 酸度, 使用酵母, 酒画像, 酒種" & _
        "ID, 小売価格, 常温, 精米歩合, 特徴, 特売価格, 日本酒度, 熱燗, 販売停止, 銘柄, 容量, 冷, 酒I" & _
        "D FROM 酒完成表"
        Me.OleDbSelectCommand2.Connection = Me.PronetCon
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO 酒完成表(アミノ酸度, [アルコール度], ぬる燗, ロック, 甘辛, 原料米, 酸度, 使用酵母, 酒" & _
        "画像, 酒種ID, 小売価格, 常温, 精米歩合, 特徴, 特売価格, 日本酒度, 熱燗, 販売停止, 銘柄, 容量" & _
        ", 冷, 酒ID) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.PronetCon
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("アミノ酸度", System.Data.OleDb.OleDbType.Decimal, 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(3, Byte), "アミノ酸度", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("アルコール度", System.Data.OleDb.OleDbType.Decimal, 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(3, Byte), "アルコール度", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ぬる燗", System.Data.OleDb.OleDbType.Boolean, 2, "ぬる燗"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ロック", System.Data.OleDb.OleDbType.Boolean, 2, "ロック"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("甘辛", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "甘辛", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("原料米", System.Data.OleDb.OleDbType.VarWChar, 50, "原料米"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("酸度", System.Data.OleDb.OleDbType.Decimal, 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(3, Byte), "酸度", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("使用酵母", System.Data.OleDb.OleDbType.VarWChar, 50, "使用酵母"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒画像", System.Data.OleDb.OleDbType.VarWChar, 50, "酒画像"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒種ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "酒種ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("小売価格", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("常温", System.Data.OleDb.OleDbType.Boolean, 2, "常温"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("精米歩合", System.Data.OleDb.OleDbType.Decimal, 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(3, Byte), "精米歩合", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("特徴", System.Data.OleDb.OleDbType.VarWChar, 0, "特徴"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("特売価格", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "特売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("日本酒度", System.Data.OleDb.OleDbType.Decimal, 0, System.Data.ParameterDirection.Input, False, CType(7, Byte), CType(3, Byte), "日本酒度", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("熱燗", System.Data.OleDb.OleDbType.Boolean, 2, "熱燗"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("販売停止", System.Data.OleDb.OleDbType.Boolean, 2, "販売停止"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("銘柄", System.Data.OleDb.OleDbType.VarWChar, 50, "銘柄"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("容量", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("冷", System.Data.OleDb.OleDbType.Boolean, 2, "冷"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "酒ID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT ID, サイズ, 酒ID, 小売価格, 特売価格, 容量 FROM 商品表"
        Me.OleDbSelectCommand5.Connection = Me.PronetCon
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO 商品表(サイズ, 酒ID, 小売価格, 特売価格, 容量) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.PronetCon
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("サイズ", System.Data.OleDb.OleDbType.VarWChar, 50, "サイズ"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "酒ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("小売価格", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("特売価格", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "特売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("容量", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE 商品表 SET サイズ = ?, 酒ID = ?, 小売価格 = ?, 特売価格 = ?, 容量 = ? WHERE (ID = ?) AND (サ" & _
        "イズ = ? OR ? IS NULL AND サイズ IS NULL) AND (小売価格 = ? OR ? IS NULL AND 小売価格 IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.PronetCon
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("サイズ", System.Data.OleDb.OleDbType.VarWChar, 50, "サイズ"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("酒ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "酒ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("小売価格", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("特売価格", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "特売価格", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("容量", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サイズ", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サイズ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サイズ1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サイズ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_小売価格", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_小売価格1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM 商品表 WHERE (ID = ?) AND (サイズ = ? OR ? IS NULL AND サイズ IS NULL) AND (小売価格" & _
        " = ? OR ? IS NULL AND 小売価格 IS NULL)"
        Me.OleDbDeleteCommand3.Connection = Me.PronetCon
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サイズ", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サイズ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_サイズ1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "サイズ", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_小売価格", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_小売価格1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(19, Byte), CType(0, Byte), "小売価格", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT ID, 金額, 種類, 商品ID, 商品名, 単価, 注文数, 売上伝票ID, 容量 FROM 売上明細"
        Me.OleDbSelectCommand6.Connection = Me.PronetCon
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO 売上明細(金額, 種類, 商品ID, 商品名, 単価, 注文数, 売上伝票ID, 容量) VALUES (?, ?, ?, ?" & _
        ", ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.PronetCon
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("金額", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "金額", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.VarWChar, 50, "種類"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("商品ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "商品ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("商品名", System.Data.OleDb.OleDbType.VarWChar, 50, "商品名"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("単価", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "単価", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("注文数", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "注文数", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("売上伝票ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "売上伝票ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("容量", System.Data.OleDb.OleDbType.VarWChar, 10, "容量"))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE 売上明細 SET 金額 = ?, 種類 = ?, 商品ID = ?, 商品名 = ?, 単価 = ?, 注文数 = ?, 売上" & _
        "伝票ID = ?, 容量 = ? WHERE (ID = ?) AND (商品名 = ? OR ? IS NULL AND 商品名 IS NULL) AND (容量 = " & _
        "? OR ? IS NULL AND 容量 IS NULL) AND (種類 = ? OR ? IS NULL AND 種類 IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.PronetCon
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("金額", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "金額", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("種類", System.Data.OleDb.OleDbType.VarWChar, 50, "種類"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("商品ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "商品ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("商品名", System.Data.OleDb.OleDbType.VarWChar, 50, "商品名"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("単価", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "単価", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("注文数", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "注文数", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("売上伝票ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "売上伝票ID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("容量", System.Data.OleDb.OleDbType.VarWChar, 10, "容量"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_商品名", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "商品名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_商品名1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "商品名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_容量", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_容量1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_種類", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_種類1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "種類", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM 売上明細 WHERE (ID = ?) AND (商品名 = ? OR ? IS NULL AND 商品名 IS NULL) AND (容量 = " & _
        "? OR ? IS NULL AND 容量 IS NULL) AND (種類 = ? OR ? IS NULL AND 種類 IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.PronetCon
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_商品名", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "商品名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_商品名1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "商品名", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_容量", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_容量1", System.Data.OleDb.OleDbType.VarWChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "容量", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_種類", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "種類", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_種類1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "種類", System.Data.DataRowVersion.Original, Nothing))

    End Sub

    Private Sub OleDbConnection1_InfoMessage(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbInfoMessageEventArgs)

    End Sub

#End Region

End Class
