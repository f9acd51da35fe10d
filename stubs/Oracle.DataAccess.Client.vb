' Stand-in for ODP.NET (Oracle.DataAccess.Client) over an Oracle server: the SQL is handed to a
' SQLite file through Mono.Data.Sqlite. SQLite lacks two Oracle forms the program's SQL uses, so
' this stand-in adds the function NVL(a, b) and drops the outer-join mark "(+)".
Imports System.Collections
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Oracle.DataAccess.Client

    Public Class OracleConnection
        Friend mcnnSqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(NvlFunction))
        End Sub

        ''' <summary>The SQLite file's path.</summary>
        Public Property ConnectionString As String

        Public ReadOnly Property State As ConnectionState
            Get
                If mcnnSqlite Is Nothing Then Return ConnectionState.Closed
                Return mcnnSqlite.State
            End Get
        End Property

        ''' <summary>
        ''' Unlike ODP.NET, which connects to an Oracle server named in a connection string, this
        ''' stub treats ConnectionString as the path of a SQLite file and throws
        ''' FileNotFoundException, not OracleException, when that file does not exist.
        ''' </summary>
        Public Sub Open()
            If Not System.IO.File.Exists(ConnectionString) Then
                Throw New System.IO.FileNotFoundException("database file not found", ConnectionString)
            End If
            mcnnSqlite = New SqliteConnection("Data Source=" & ConnectionString)
            mcnnSqlite.Open()
        End Sub

        Public Sub Close()
            If mcnnSqlite IsNot Nothing Then mcnnSqlite.Close()
        End Sub
    End Class

    Public Class OracleCommand
        Public Property CommandText As String
        Public Property Connection As OracleConnection
        ''' <summary>Bind values by name, written as :name in CommandText.</summary>
        Public ReadOnly Property Parameters As New Dictionary(Of String, Object)

        Public Function ExecuteReader() As OracleDataReader
            Dim cmd As SqliteCommand = Connection.mcnnSqlite.CreateCommand()
            ' Dropping the "(+)" mark turns an Oracle outer join into an inner join, so rows with
            ' no match on the marked side are left out here, where Oracle would keep them with
            ' NULLs.
            cmd.CommandText = CommandText.Replace("(+)", "")
            ' Every value is bound by name as :key here, whereas ODP.NET's OracleCommand binds
            ' parameters by position unless BindByName is set.
            For Each prm As KeyValuePair(Of String, Object) In Parameters
                cmd.Parameters.AddWithValue(":" & prm.Key, prm.Value)
            Next
            Return New OracleDataReader(cmd.ExecuteReader())
        End Function
    End Class

    ''' <summary>Hands every call on to SQLite's reader.</summary>
    Public Class OracleDataReader
        Inherits DbDataReader

        Private ReadOnly mdtr As SqliteDataReader

        Friend Sub New(ByVal dtr As SqliteDataReader)
            mdtr = dtr
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mdtr.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mdtr.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mdtr.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mdtr.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mdtr.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return mdtr(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mdtr(name)
            End Get
        End Property

        Public Overrides Sub Close()
            mdtr.Close()
        End Sub
        Public Overrides Function Read() As Boolean
            Return mdtr.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return mdtr.NextResult()
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Return mdtr.GetSchemaTable()
        End Function
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return mdtr.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return mdtr.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mdtr.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return mdtr.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mdtr.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return mdtr.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return mdtr.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return mdtr.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return mdtr.GetDouble(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return mdtr.GetEnumerator()
        End Function
        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return mdtr.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return mdtr.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return mdtr.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return mdtr.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return mdtr.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return mdtr.GetInt64(ordinal)
        End Function
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return mdtr.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mdtr.GetOrdinal(name)
        End Function
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return mdtr.GetString(ordinal)
        End Function
        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return mdtr.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return mdtr.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return mdtr.IsDBNull(ordinal)
        End Function
    End Class

    ''' <summary>Oracle's NVL(a, b): b when a is NULL, else a.</summary>
    <SqliteFunction(Name:="NVL", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class NvlFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return args(1)
            Return args(0)
        End Function
    End Class

End Namespace
