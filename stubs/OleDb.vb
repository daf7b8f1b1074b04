' Stand-in for System.Data.OleDb: the Jet provider is a Windows DLL, so these types hand the SQL to
' SQLite through Mono.Data.Sqlite. Only the members that core.vb and the classes beside it call are
' here. The database is the file named by OLEDB_DATA_SOURCE, else the connection string's Data Source.
Imports System.ComponentModel
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        Currency = 6
        [Boolean] = 11
        [Decimal] = 14
        DBDate = 133
        VarWChar = 202
    End Enum

    Public Class OleDbInfoMessageEventArgs
        Inherits EventArgs
    End Class

    Public Class OleDbParameter
        Public ParameterName As String
        Public OleDbType As OleDbType
        Public SourceColumn As String
        Public Value As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            MyClass.New(name, dataType, size, srcColumn)
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbConnection
        Inherits Component
        Public ConnectionString As String
        Friend SQL As SqliteConnection

        Public Sub Open()
            Dim FILE As String = Environment.GetEnvironmentVariable("OLEDB_DATA_SOURCE")
            If FILE = "" Then
                Dim CSB As New DbConnectionStringBuilder
                CSB.ConnectionString = ConnectionString
                FILE = CSB("Data Source")
            End If
            SQL = New SqliteConnection("Data Source=" & FILE)
            SQL.Open()
        End Sub

        Public Sub Close()
            SQL.Close()
            SQL = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Component
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New List(Of OleDbParameter)

        ' ? placeholders bind in the order of Parameters, as in OLE DB.
        Public Function ExecuteReader() As IDataReader
            Dim CMD As SqliteCommand = Connection.SQL.CreateCommand()
            CMD.CommandText = CommandText
            For Each P As OleDbParameter In Parameters
                CMD.Parameters.Add(New SqliteParameter With {.Value = P.Value})
            Next
            Return CMD.ExecuteReader()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits DataAdapter
        Public SelectCommand, InsertCommand, UpdateCommand, DeleteCommand As OleDbCommand

        ' Opens the connection when it is closed and closes it again, as OleDbDataAdapter.Fill does;
        ' the rows go through TableMappings into the set's tables.
        Public Overrides Function Fill(ByVal dataSet As DataSet) As Integer
            Dim CON As OleDbConnection = SelectCommand.Connection
            Dim OPENED As Boolean = CON.SQL Is Nothing
            If OPENED Then CON.Open()
            Try
                Using DR As IDataReader = SelectCommand.ExecuteReader()
                    Return Fill(dataSet, "Table", DR, 0, 0)
                End Using
            Finally
                If OPENED Then CON.Close()
            End Try
        End Function
    End Class

End Namespace
