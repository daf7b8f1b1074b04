''' <summary>
''' Typed set over 酒カテゴリ, filled by DATACON.FDCA through core's CAADP.
''' </summary>
Public Class CASET
    Inherits DataSet
    ''' <summary>
    ''' Created with the set and added to Tables in the constructor, so Fill's table mapping and
    ''' SAKEIN's DataMember both find it under the name 酒カテゴリ.
    ''' </summary>
    Public ReadOnly Property 酒カテゴリ As New 酒カテゴリDataTable

    Public Sub New()
        Tables.Add(酒カテゴリ)
    End Sub

    Public Class 酒カテゴリDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("酒カテゴリ")
            ' Keyed on ID alone, which FindByID's Rows.Find needs; it returns Nothing for an ID
            ' with no row.
            PrimaryKey = New DataColumn() {Columns.Add("ID", GetType(Integer))}
            Columns.Add("季節限定", GetType(Integer))
            Columns.Add("酒種", GetType(String))
            Columns.Add("大分類", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New 酒カテゴリRow(builder)
        End Function

        Public Function FindByID(ByVal ID As Integer) As 酒カテゴリRow
            Return Rows.Find(ID)
        End Function
    End Class

    Public Class 酒カテゴリRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property 酒種() As String
            Get
                ' The Object from Me(...) is converted to String on return, so a DBNull 酒種 throws
                ' here rather than reading as empty.
                Return Me("酒種")
            End Get
        End Property
    End Class
End Class
