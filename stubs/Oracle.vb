' Stand-in for ODP.NET (Oracle.DataAccess.Client); hands the work to SQLite through Mono.Data.Sqlite and
' gives the Oracle behaviour the program's SQL relies on (NVL, DECODE, "1AND", one transaction per connection).
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.Oracle.DataAccess.Client

    ''' <summary>接続（SQLite のファイル）。コマンドは開いているトランザクションの中で実行される</summary>
    Public Class OracleConnection

        Private Shared mblnFunc登録 As Boolean = False
        Friend mcnnSqlite As SqliteConnection
        Friend mtrnOpen As OracleTransaction
        Private mstrConnectionString As String = ""

        ''' <summary>
        ''' Unlike ODP.NET's OracleConnection, this class does not implement IDisposable, so it
        ''' cannot be put in a Using block; only Close releases the SQLite connection and rolls back
        ''' an open transaction.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            mstrConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If mcnnSqlite Is Nothing Then Return ConnectionState.Closed
                Return mcnnSqlite.State
            End Get
        End Property

        Public Sub Open()
            If Not mblnFunc登録 Then
                '関数は接続を開く前に登録しておく
                SqliteFunction.RegisterFunction(GetType(NvlFunction))
                SqliteFunction.RegisterFunction(GetType(DecodeFunction))
                mblnFunc登録 = True
            End If
            mcnnSqlite = New SqliteConnection(mstrConnectionString)
            mcnnSqlite.Open()
            'Oracle の LIKE は大文字小文字を区別する
            Using cmd As New SqliteCommand("PRAGMA case_sensitive_like = ON", mcnnSqlite)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If mtrnOpen IsNot Nothing Then mtrnOpen.Rollback()
            If mcnnSqlite IsNot Nothing Then
                mcnnSqlite.Close()
                mcnnSqlite = Nothing
            End If
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            If mtrnOpen IsNot Nothing Then
                Throw New InvalidOperationException("トランザクションは既に開始されています。")
            End If
            mtrnOpen = New OracleTransaction(Me, mcnnSqlite.BeginTransaction())
            Return mtrnOpen
        End Function
    End Class

    ''' <summary>ローカルトランザクション</summary>
    Public Class OracleTransaction
        Private mcnnOwner As OracleConnection
        Friend mtrnSqlite As SqliteTransaction

        Friend Sub New(ByVal cnn As OracleConnection, ByVal trn As SqliteTransaction)
            mcnnOwner = cnn
            mtrnSqlite = trn
        End Sub

        Public Sub Commit()
            If mtrnSqlite Is Nothing Then Throw New InvalidOperationException("トランザクションは終了しています。")
            mtrnSqlite.Commit()
            subEnd()
        End Sub

        Public Sub Rollback()
            If mtrnSqlite Is Nothing Then Throw New InvalidOperationException("トランザクションは終了しています。")
            mtrnSqlite.Rollback()
            subEnd()
        End Sub

        Private Sub subEnd()
            mtrnSqlite = Nothing
            If mcnnOwner.mtrnOpen Is Me Then mcnnOwner.mtrnOpen = Nothing
        End Sub
    End Class

    ''' <summary>:NAME で束縛する値</summary>
    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal obj As Object)
            ParameterName = name
            Value = obj
        End Sub
    End Class

    Public Class OracleParameterCollection
        Inherits List(Of OracleParameter)

        Public Shadows Function Add(ByVal p As OracleParameter) As OracleParameter
            MyBase.Add(p)
            Return p
        End Function
    End Class

    ''' <summary>SQL 文。Transaction に何が入っていても接続のトランザクションで実行する</summary>
    Public Class OracleCommand

        Public Property CommandText As String = ""
        Public Property Connection As OracleConnection
        ''' <summary>
        ''' CommandType is stored but never read, so every command runs as plain SQL text through
        ''' SQLite, whereas ODP.NET runs a stored procedure when it is set to StoredProcedure.
        ''' </summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Transaction As OracleTransaction
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal conn As OracleConnection)
            CommandText = sql
            Connection = conn
        End Sub

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(fncCommand().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = fncCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = fncCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Private Function fncCommand() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("接続が開いていません。")
            End If
            Dim cmd As New SqliteCommand(fncSQL変換(CommandText), Connection.mcnnSqlite)
            If Connection.mtrnOpen IsNot Nothing Then cmd.Transaction = Connection.mtrnOpen.mtrnSqlite
            ' Parameters are always bound by name, with a colon added when the name lacks one, so
            ' their order in Parameters does not matter here; ODP.NET binds by position unless
            ' OracleCommand.BindByName is set to True.
            For Each p As OracleParameter In Parameters
                Dim strName As String = p.ParameterName
                If Not strName.StartsWith(":") Then strName = ":" & strName
                cmd.Parameters.Add(New SqliteParameter(strName, fncValue(p.Value)))
            Next
            Return cmd
        End Function

        Private Shared Function fncValue(ByVal obj As Object) As Object
            If obj Is Nothing Then Return DBNull.Value
            If TypeOf obj Is Decimal Then
                Dim dec As Decimal = CDec(obj)
                ' A Decimal reaches SQLite as a Long when it is whole (12.0D gives 12L) and
                ' otherwise as a Double (12.5D gives 12.5), so fractional values keep only Double
                ' precision, while ODP.NET passes a Decimal to Oracle as an exact NUMBER.
                If dec = Decimal.Truncate(dec) Then Return CLng(dec)
                Return CDbl(dec)
            End If
            Return obj
        End Function

        ''' <summary>
        ''' 文字列リテラルの外で、数字の直後に英字が続く所（1AND）に空白を入れる。
        ''' 識別子の中の数字（ADDR1, NM2）はそのまま。
        ''' </summary>
        Friend Shared Function fncSQL変換(ByVal strSql As String) As String
            ' Oracle itself accepts a number run into a keyword, but SQLite does not, so the text
            ' is rewritten before it is run. The captured quoted literals land at the odd indexes
            ' of the split and stay untouched. For example, "WHERE A = 1AND B = 'X1Y'" becomes
            ' "WHERE A = 1 AND B = 'X1Y'".
            Dim strPart() As String = Regex.Split(strSql, "('(?:[^']|'')*')")
            For i As Integer = 0 To strPart.Length - 1 Step 2
                strPart(i) = Regex.Replace(strPart(i), "(?<![\w.$#:])(\d+(?:\.\d+)?)(?=[A-Za-z_])", "$1 ")
            Next
            Return String.Join("", strPart)
        End Function
    End Class

    ''' <summary>結果セット（DataTable.Load で読める DbDataReader）</summary>
    Public Class OracleDataReader
        Inherits DbDataReader

        Private mdr As SqliteDataReader

        Friend Sub New(ByVal dr As SqliteDataReader)
            mdr = dr
        End Sub

        Public Overrides Sub Close()
            mdr.Close()
        End Sub
        Public Overrides Function GetSchemaTable() As DataTable
            Return mdr.GetSchemaTable()
        End Function
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mdr.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mdr.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mdr.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mdr.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mdr.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return mdr.GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return mdr.GetValue(mdr.GetOrdinal(name))
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return mdr.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return mdr.NextResult()
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return mdr.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return mdr.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return mdr.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return mdr.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return mdr.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Return mdr.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return mdr.IsDBNull(ordinal)
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return mdr.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return mdr.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return mdr.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return mdr.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return mdr.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return mdr.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return mdr.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return mdr.GetDouble(ordinal)
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return mdr.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return mdr.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return mdr.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return mdr.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return mdr.GetInt64(ordinal)
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return mdr.GetString(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return mdr.GetEnumerator()
        End Function
    End Class

    ''' <summary>NVL(a, b)：a が NULL（Oracle では '' も NULL）なら b</summary>
    <SqliteFunction(Name:="NVL", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class NvlFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            If fncIsNull(args(0)) Then Return args(1)
            Return args(0)
        End Function

        Friend Shared Function fncIsNull(ByVal obj As Object) As Boolean
            Return obj Is Nothing OrElse TypeOf obj Is DBNull OrElse (TypeOf obj Is String AndAlso CStr(obj) = "")
        End Function
    End Class

    ''' <summary>DECODE(式, 値1, 結果1, …[, 既定])：NULL 同士も一致とみなす</summary>
    <SqliteFunction(Name:="DECODE", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class DecodeFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Dim i As Integer = 1
            Do While i + 1 < args.Length
                If fncEqual(args(0), args(i)) Then Return args(i + 1)
                i += 2
            Loop
            If i < args.Length Then Return args(i)
            Return DBNull.Value
        End Function

        Private Shared Function fncEqual(ByVal a As Object, ByVal b As Object) As Boolean
            Dim blnNullA As Boolean = NvlFunction.fncIsNull(a)
            Dim blnNullB As Boolean = NvlFunction.fncIsNull(b)
            If blnNullA OrElse blnNullB Then Return blnNullA AndAlso blnNullB
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not (TypeOf a Is String AndAlso TypeOf b Is String) Then
                Return Convert.ToDouble(a) = Convert.ToDouble(b)
            End If
            Return Convert.ToString(a) = Convert.ToString(b)
        End Function
    End Class

End Namespace
