''' <summary>
''' Typed set over the view 商品一覧, filled by DATACON.FDPLV through core's PLVADP.
''' </summary>
Public Class PLVSET
    Inherits DataSet
    Public ReadOnly Property 商品一覧 As New DataTable("商品一覧")

    Public Sub New()
        商品一覧.PrimaryKey = New DataColumn() {商品一覧.Columns.Add("ID", GetType(Integer))}
        商品一覧.Columns.Add("酒種", GetType(String))
        商品一覧.Columns.Add("小売価格", GetType(Decimal))
        商品一覧.Columns.Add("銘柄", GetType(String))
        商品一覧.Columns.Add("容量", GetType(Integer))
        商品一覧.Columns.Add("酒種ID", GetType(Integer))
        Tables.Add(商品一覧)
    End Sub
End Class
