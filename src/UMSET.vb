''' <summary>
''' Typed set over 売上明細, the lines of a basket. Global.Session_Start gives each session an empty
''' one; PRODET adds lines without an ID, so ID counts up by itself.
''' </summary>
Public Class UMSET
    Inherits DataSet
    Public ReadOnly Property 売上明細 As New DataTable("売上明細")

    Public Sub New()
        Dim ID As DataColumn = 売上明細.Columns.Add("ID", GetType(Integer))
        ID.AutoIncrement = True
        売上明細.PrimaryKey = New DataColumn() {ID}
        売上明細.Columns.Add("金額", GetType(Integer))
        売上明細.Columns.Add("種類", GetType(String))
        売上明細.Columns.Add("商品ID", GetType(Integer))
        売上明細.Columns.Add("商品名", GetType(String))
        売上明細.Columns.Add("単価", GetType(Integer))
        売上明細.Columns.Add("注文数", GetType(Integer))
        売上明細.Columns.Add("売上伝票ID", GetType(Integer))
        売上明細.Columns.Add("容量", GetType(String))
        Tables.Add(売上明細)
    End Sub
End Class
