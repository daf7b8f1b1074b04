''' <summary>
''' Typed set over 酒完成表, filled by DATACON.FDPV through core's PVADP. Columns and types follow
''' PVADP's table mapping and parameters; ID is the key that FindByID looks up.
''' </summary>
Public Class PVSET
    Inherits DataSet
    ''' <summary>
    ''' Created with the set and added to Tables in the constructor; the name 酒完成表 is what both the
    ''' adapter's table mapping and SEARCH's Tables("酒完成表") lookup rely on.
    ''' </summary>
    Public ReadOnly Property 酒完成表 As New 酒完成表DataTable

    Public Sub New()
        Tables.Add(酒完成表)
    End Sub

    Public Class 酒完成表DataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("酒完成表")
            ' ID is the only key column; Rows.Find in FindByID throws without a primary key, so it
            ' is set as the column is created.
            PrimaryKey = New DataColumn() {Columns.Add("ID", GetType(Integer))}
            ' Fill matches incoming columns by name, so the order here is free, but SEARCH's
            ' filter strings use these exact names and compare against these types.
            Columns.Add("アミノ酸度", GetType(Decimal))
            Columns.Add("アルコール度", GetType(Decimal))
            ' NOMICH and the serving handler test ぬる燗, ロック, 常温, 熱燗 and 冷 with clauses such as "冷 =
            ' TRUE", which need Boolean columns.
            Columns.Add("ぬる燗", GetType(Boolean))
            Columns.Add("ロック", GetType(Boolean))
            ' AMAIN's options 1 to 5 are compared against this Integer column as "甘辛 = n".
            Columns.Add("甘辛", GetType(Integer))
            Columns.Add("原料米", GetType(String))
            Columns.Add("酸度", GetType(Decimal))
            Columns.Add("使用酵母", GetType(String))
            Columns.Add("酒画像", GetType(String))
            ' Compared with CASET's 酒カテゴリ ID in the sake filters, for example "酒種ID = 3".
            Columns.Add("酒種ID", GetType(Integer))
            Columns.Add("小売価格", GetType(Decimal))
            Columns.Add("常温", GetType(Boolean))
            Columns.Add("精米歩合", GetType(Decimal))
            Columns.Add("特徴", GetType(String))
            Columns.Add("特売価格", GetType(Integer))
            Columns.Add("日本酒度", GetType(Decimal))
            Columns.Add("熱燗", GetType(Boolean))
            Columns.Add("販売停止", GetType(Boolean))
            Columns.Add("銘柄", GetType(String))
            Columns.Add("容量", GetType(Integer))
            Columns.Add("冷", GetType(Boolean))
            Columns.Add("酒ID", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Fill creates rows through this override, so every row in the table is a 酒完成表Row and
            ' FindByID's result converts to that type.
            Return New 酒完成表Row(builder)
        End Function

        Public Function FindByID(ByVal ID As Integer) As 酒完成表Row
            ' Rows.Find returns Nothing when no row has this ID, so a missing ID gives Nothing
            ' rather than an error.
            Return Rows.Find(ID)
        End Function
    End Class

    Public Class 酒完成表Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                ' Me(...) returns Object, converted to the property's type on return; a DBNull
                ' value throws there instead of giving zero or an empty string.
                Return Me("ID")
            End Get
        End Property

        Public ReadOnly Property 銘柄() As String
            Get
                Return Me("銘柄")
            End Get
        End Property

        Public ReadOnly Property 酒画像() As String
            Get
                Return Me("酒画像")
            End Get
        End Property

        Public ReadOnly Property 酒種ID() As Integer
            Get
                ' Uses the same Integer conversion as ID; this value links a sake back to its
                ' category row in CASET.
                Return Me("酒種ID")
            End Get
        End Property

        Public ReadOnly Property 特徴() As String
            Get
                Return Me("特徴")
            End Get
        End Property

        Public ReadOnly Property 原料米() As String
            Get
                Return Me("原料米")
            End Get
        End Property

        Public ReadOnly Property 精米歩合() As Decimal
            Get
                Return Me("精米歩合")
            End Get
        End Property

        Public ReadOnly Property 使用酵母() As String
            Get
                Return Me("使用酵母")
            End Get
        End Property

        Public ReadOnly Property 日本酒度() As Decimal
            Get
                Return Me("日本酒度")
            End Get
        End Property

        Public ReadOnly Property 酸度() As Decimal
            Get
                Return Me("酸度")
            End Get
        End Property

        Public ReadOnly Property アミノ酸度() As Decimal
            Get
                Return Me("アミノ酸度")
            End Get
        End Property

        Public ReadOnly Property アルコール度() As Decimal
            Get
                Return Me("アルコール度")
            End Get
        End Property

        Public ReadOnly Property 甘辛() As Integer
            Get
                Return Me("甘辛")
            End Get
        End Property

        Public ReadOnly Property ロック() As Boolean
            Get
                ' The Boolean reads use the same conversion, so an unset flag in the data throws
                ' rather than reading as False.
                Return Me("ロック")
            End Get
        End Property

        Public ReadOnly Property 冷() As Boolean
            Get
                Return Me("冷")
            End Get
        End Property

        Public ReadOnly Property 常温() As Boolean
            Get
                Return Me("常温")
            End Get
        End Property

        Public ReadOnly Property ぬる燗() As Boolean
            Get
                Return Me("ぬる燗")
            End Get
        End Property

        Public ReadOnly Property 熱燗() As Boolean
            Get
                Return Me("熱燗")
            End Get
        End Property

        Public ReadOnly Property 酒ID() As Integer
            Get
                Return Me("酒ID")
            End Get
        End Property
    End Class
End Class
