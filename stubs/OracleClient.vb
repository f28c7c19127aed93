' Stand-in for the Oracle client Oracle.DataAccess.Client, which cannot be had here, nor an Oracle
' server. It hands each statement to SQLite through Mono.Data.Sqlite: the connection string names the
' SQLite file (Data Source=...). Before a statement runs it rewrites what SQLite lacks: NVL becomes
' IFNULL, DECODE is a registered function with Oracle's rule, and each X.COL(+) condition of a
' comma-separated FROM list moves into a LEFT JOIN of alias X. Parameters (:NAME) pass through.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Oracle.DataAccess.Client

    ''' <summary>DECODE(expr, search1, result1, ..., default): the result of the first search equal to expr.</summary>
    <SqliteFunction(Name:="DECODE", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Public Class DecodeFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim i As Integer = 1
            While i + 1 < args.Length
                If SameValue(args(0), args(i)) Then Return args(i + 1)
                i += 2
            End While
            Return If(i < args.Length, args(i), DBNull.Value)
        End Function

        ''' <summary>As in Oracle, two NULLs are equal here.</summary>
        Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If IsDBNull(a) OrElse IsDBNull(b) Then Return IsDBNull(a) AndAlso IsDBNull(b)
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a) = CDec(b)
            Return CStr(a) = CStr(b)
        End Function
    End Class

    ''' <summary>
    ''' Unlike the real OracleConnection, which derives from DbConnection, this class has only the
    ''' members shown, so it cannot be disposed in a Using block or passed where a DbConnection is
    ''' expected.
    ''' </summary>
    Public Class OracleConnection

        Friend ReadOnly mobjSqlite As New SqliteConnection
        Public Property ConnectionString As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(DecodeFunction))
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return mobjSqlite.State
            End Get
        End Property

        ''' <summary>Like an Oracle client, this never creates a database: a missing file fails.</summary>
        Public Sub Open()
            mobjSqlite.ConnectionString = ConnectionString & ";FailIfMissing=True"
            mobjSqlite.Open()
        End Sub

        Public Sub Close()
            mobjSqlite.Close()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Friend ReadOnly mlstItems As New List(Of KeyValuePair(Of String, Object))

        Public Sub Add(ByVal name As String, ByVal value As Object)
            mlstItems.Add(New KeyValuePair(Of String, Object)(name, value))
        End Sub
    End Class

    Public Class OracleCommand

        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Function ExecuteReader() As OracleDataReader
            Dim objCmd As New SqliteCommand(ToSqlite(CommandText), Connection.mobjSqlite)
            ' Parameters are bound here by name through SQLite; the real OracleCommand binds by
            ' position unless BindByName is set, so placeholders added in another order than they
            ' appear can give other results there.
            For Each objParam As KeyValuePair(Of String, Object) In Parameters.mlstItems
                objCmd.Parameters.AddWithValue(objParam.Key, objParam.Value)
            Next
            Return New OracleDataReader(objCmd.ExecuteReader())
        End Function

        ''' <summary>Rewrites an Oracle statement into one that SQLite runs with the same result.</summary>
        Friend Shared Function ToSqlite(ByVal strSQL As String) As String
            Const OPT As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
            strSQL = Regex.Replace(strSQL, "\bNVL\s*\(", "IFNULL(", OPT)
            ' Only NVL, DECODE and (+) are rewritten; other Oracle-only syntax such as ROWNUM,
            ' SYSDATE or TO_CHAR reaches SQLite unchanged and fails there, where the real client
            ' would run it.
            If Not strSQL.Contains("(+)") Then Return strSQL
            Dim objParts As Match = Regex.Match(strSQL, "^(?<head>.*?\bFROM\s)(?<from>.*?)\bWHERE\b(?<where>.*?)(?<tail>\b(GROUP|ORDER)\s+BY\b.*)?$", OPT)

            ' The conditions, split on AND. The AND of a BETWEEN splits too, but its two halves stay
            ' side by side in WHERE and are joined by AND again.
            Dim lstConds() As String = Regex.Split(objParts.Groups("where").Value, "\bAND\b", OPT)

            Dim dicOuter As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            Dim lstWhere As New List(Of String)
            For Each strCond As String In lstConds
                Dim objOuter As Match = Regex.Match(strCond, "(\w+)\.\w+\s*\(\+\)")
                If objOuter.Success Then
                    Dim strAlias As String = objOuter.Groups(1).Value
                    If Not dicOuter.ContainsKey(strAlias) Then dicOuter(strAlias) = New List(Of String)
                    dicOuter(strAlias).Add(strCond.Replace("(+)", ""))
                Else
                    lstWhere.Add(strCond)
                End If
            Next

            Dim lstInner As New List(Of String)
            Dim strJoins As String = ""
            For Each strTable As String In objParts.Groups("from").Value.Split(","c)
                Dim strAlias As String = strTable.Trim().Split(" "c).Last()
                If dicOuter.ContainsKey(strAlias) Then
                    strJoins &= " LEFT JOIN " & strTable.Trim() & " ON " & String.Join(" AND ", dicOuter(strAlias))
                Else
                    lstInner.Add(strTable)
                End If
            Next
            Return objParts.Groups("head").Value & String.Join(",", lstInner) & strJoins &
                " WHERE " & String.Join(" AND ", lstWhere) & " " & objParts.Groups("tail").Value
        End Function
    End Class

    ''' <summary>Reads the rows of one statement; every member hands on to the SQLite reader.</summary>
    Public Class OracleDataReader
        Inherits DbDataReader

        Private ReadOnly mobjReader As SqliteDataReader

        Friend Sub New(ByVal objReader As SqliteDataReader)
            mobjReader = objReader
        End Sub

        Public Overrides Sub Close()
            mobjReader.Close()
        End Sub
        Public Overrides Function GetSchemaTable() As DataTable
            Return mobjReader.GetSchemaTable()
        End Function
        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return mobjReader(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mobjReader(name)
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mobjReader.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mobjReader.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mobjReader.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mobjReader.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mobjReader.RecordsAffected
            End Get
        End Property
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return mobjReader.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return mobjReader.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mobjReader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return mobjReader.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mobjReader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return mobjReader.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return mobjReader.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return mobjReader.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return mobjReader.GetDouble(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return mobjReader.GetEnumerator()
        End Function
        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return mobjReader.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return mobjReader.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return mobjReader.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return mobjReader.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return mobjReader.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return mobjReader.GetInt64(ordinal)
        End Function
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return mobjReader.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mobjReader.GetOrdinal(name)
        End Function
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return mobjReader.GetString(ordinal)
        End Function
        ''' <summary>
        ''' Values come back as SQLite holds them, such as Int64, Double or String, where the real
        ''' reader gives Decimal for a NUMBER column; conversions with CInt or CLng work with both,
        ''' a DirectCast to Decimal only with the real one.
        ''' </summary>
        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return mobjReader.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return mobjReader.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return mobjReader.IsDBNull(ordinal)
        End Function
        Public Overrides Function NextResult() As Boolean
            Return mobjReader.NextResult()
        End Function
        Public Overrides Function Read() As Boolean
            Return mobjReader.Read()
        End Function
    End Class
End Namespace
