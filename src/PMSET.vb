''' <summary>
''' Typed set over 商品表, the sizes and prices of each sake (酒ID), filled by DATACON.FDPM through
''' core's PMADP.
''' </summary>
Public Class PMSET
    Inherits DataSet
    Public ReadOnly Property 商品表 As New 商品表DataTable

    Public Sub New()
        Tables.Add(商品表)
    End Sub

    Public Class 商品表DataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("商品表")
            ' ID is the only primary key, which Rows.Find in FindByID needs; Columns.Add returns
            ' the new column, so the column is keyed as it is created.
            PrimaryKey = New DataColumn() {Columns.Add("ID", GetType(Integer))}
            Columns.Add("サイズ", GetType(String))
            Columns.Add("酒ID", GetType(Integer))
            Columns.Add("小売価格", GetType(Decimal))
            Columns.Add("特売価格", GetType(Integer))
            Columns.Add("容量", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Rows that Fill adds come through this override, so every row is a 商品表Row and
            ' FindByID's DataRow result converts to that type.
            Return New 商品表Row(builder)
        End Function

        Public Function FindByID(ByVal ID As Integer) As 商品表Row
            Return Rows.Find(ID)
        End Function
    End Class

    Public Class 商品表Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                Return Me("ID")
            End Get
        End Property

        Public ReadOnly Property 容量() As Integer
            Get
                ' The Object from Me(...) is converted to Integer here, so a DBNull 容量 throws
                ' instead of reading as zero.
                Return Me("容量")
            End Get
        End Property

        Public ReadOnly Property 小売価格() As Decimal
            Get
                Return Me("小売価格")
            End Get
        End Property
    End Class
End Class
