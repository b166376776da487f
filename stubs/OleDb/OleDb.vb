' Stand-in for System.Data.OleDb with the Microsoft Jet 4.0 provider (Jet does not exist here).
' The data file (.mdb) is a SQLite file; the work is handed to Mono.Data.Sqlite. Jet SQL as the
' program writes it is kept: the Access functions it uses (Mid, Left, Str, Val) are registered,
' "ALTER TABLE ... ALTER COLUMN" is accepted (SQLite columns take any type), positional "?"
' parameters are bound in order, and whole numbers come back as Integer as Jet's Long does.
' The connection string's Data Source may be quoted, may hold |DataDirectory|, and has its
' backslashes turned into slashes.
Option Strict On

Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports Sqlite = Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private m_strConnectionString As String = ""
        Private m_strFile As String = ""
        Private m_Inner As Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return m_strConnectionString
            End Get
            Set(value As String)
                m_strConnectionString = If(value, "")
                m_strFile = JetSql.DataSourceOf(m_strConnectionString)
            End Set
        End Property

        ''' <summary>The data file named by Data Source, as a path of this machine.</summary>
        Public ReadOnly Property FileName As String
            Get
                Return m_strFile
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return m_strFile
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If m_Inner Is Nothing Then Return ConnectionState.Closed
                Return m_Inner.State
            End Get
        End Property

        Friend ReadOnly Property Inner As Sqlite.SqliteConnection
            Get
                Return m_Inner
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            If m_strFile = "" OrElse Not File.Exists(m_strFile) Then
                Throw New OleDbException("Could not find file '" & m_strFile & "'.", Nothing)
            End If
            JetFunctions.Register()
            Try
                m_Inner = New Sqlite.SqliteConnection("Data Source=" & m_strFile & ";Version=3;FailIfMissing=True")
                m_Inner.Open()
                Using cmd As New Sqlite.SqliteCommand("PRAGMA busy_timeout = 10000", m_Inner)
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As Sqlite.SqliteException
                m_Inner = Nothing
                Throw New OleDbException("Unrecognized database format '" & m_strFile & "'.", ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            If m_Inner IsNot Nothing Then
                m_Inner.Close()
                m_Inner.Dispose()
                m_Inner = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' The isolationLevel argument is ignored here and the SQLite transaction is started at its
        ''' default level, while System.Data.OleDb passes the requested level to the provider; with
        ''' a closed connection this stub fails on a null inner connection, whereas
        ''' System.Data.OleDb throws InvalidOperationException.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return New OleDbTransaction(Me, m_Inner.BeginTransaction())
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly m_Conn As OleDbConnection
        Friend ReadOnly Inner As Sqlite.SqliteTransaction

        Friend Sub New(conn As OleDbConnection, inner As Sqlite.SqliteTransaction)
            m_Conn = conn
            Me.Inner = inner
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return m_Conn
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private m_strName As String = ""
        Private m_Value As Object
        ''' <summary>
        ''' DbType is stored but never used when the value is bound (only Value is passed to
        ''' SQLite), unlike System.Data.OleDb, where DbType is inferred from Value and controls how
        ''' the value is converted for the provider.
        ''' </summary>
        Private m_DbType As DbType = DbType.String

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            m_strName = If(name, "")
            m_Value = value
        End Sub

        Public Overrides Property DbType As DbType
            Get
                Return m_DbType
            End Get
            Set(value As DbType)
                m_DbType = value
            End Set
        End Property

        ''' <summary>
        ''' Direction, Size, IsNullable and the source-column properties are only stored; every
        ''' parameter acts as an input, and output or return values never come back, unlike
        ''' System.Data.OleDb.
        ''' </summary>
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Overrides Property ParameterName As String
            Get
                Return m_strName
            End Get
            Set(value As String)
                m_strName = If(value, "")
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return m_Value
            End Get
            Set(value As Object)
                m_Value = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            m_DbType = DbType.String
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_List As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            m_List.Add(p)
            Return p
        End Function

        Public Overloads Overrides Function Add(value As Object) As Integer
            m_List.Add(DirectCast(value, OleDbParameter))
            Return m_List.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each o As Object In values
                Add(o)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_List.Clear()
        End Sub

        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return m_List.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(m_List, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_List.GetEnumerator()
        End Function

        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return m_List(index)
        End Function

        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            Return m_List(IndexOf(parameterName))
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_List(index)
            End Get
            Set(value As OleDbParameter)
                m_List(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                ' A name that is not in the list gives IndexOf of -1, so List raises
                ' ArgumentOutOfRangeException; System.Data.OleDb throws IndexOutOfRangeException
                ' for an unknown parameter name.
                Return m_List(IndexOf(parameterName))
            End Get
            Set(value As OleDbParameter)
                m_List(IndexOf(parameterName)) = value
            End Set
        End Property

        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return m_List.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            For i As Integer = 0 To m_List.Count - 1
                If String.Equals(m_List(i).ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            m_List.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            m_List.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(index As Integer)
            m_List.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            m_List.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            m_List(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            m_List(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return m_List
            End Get
        End Property

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private m_Conn As OleDbConnection
        Private m_Trans As OleDbTransaction
        Private ReadOnly m_Params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            m_Conn = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout is never handed to the SQLite command, so it has no effect here;
        ''' System.Data.OleDb passes it to the provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return m_Conn
            End Get
            Set(value As OleDbConnection)
                m_Conn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return m_Conn
            End Get
            Set(value As DbConnection)
                m_Conn = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return m_Params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return m_Params
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return m_Trans
            End Get
            Set(value As DbTransaction)
                m_Trans = DirectCast(value, OleDbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' Cancel has an empty body and stops nothing; System.Data.OleDb asks the provider to
        ''' cancel the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare has an empty body and makes no checks; System.Data.OleDb prepares the command on
        ''' the data source and throws if the connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>The SQLite command for this Jet SQL, or Nothing for a statement SQLite does not need.</summary>
        Private Function MakeInner() As Sqlite.SqliteCommand
            ' Both messages name ExecuteReader even when ExecuteNonQuery or ExecuteScalar is
            ' called, while System.Data.OleDb names the method that was actually called.
            If m_Conn Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            If m_Conn.State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            Dim strSql As String = JetSql.Translate(CommandText, m_Params.Count)
            If strSql Is Nothing Then Return Nothing
            Dim cmd As New Sqlite.SqliteCommand(strSql, m_Conn.Inner)
            If m_Trans IsNot Nothing Then cmd.Transaction = m_Trans.Inner
            For i As Integer = 0 To m_Params.Count - 1
                cmd.Parameters.Add(New Sqlite.SqliteParameter("@p" & (i + 1).ToString(CultureInfo.InvariantCulture), JetSql.ParameterValue(m_Params(i).Value)))
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As Sqlite.SqliteCommand = MakeInner()
                ' A statement that Translate drops (ALTER TABLE … ALTER COLUMN) is not run at all
                ' and reports 0 rows, so the column keeps whatever values it holds; under Jet the
                ' column type would change and the existing values would be converted.
                If cmd Is Nothing Then Return 0
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As Sqlite.SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As Sqlite.SqliteCommand = MakeInner()
                If cmd Is Nothing Then Return Nothing
                Try
                    Return JetSql.JetValue(cmd.ExecuteScalar())
                Catch ex As Sqlite.SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim cmd As Sqlite.SqliteCommand = MakeInner()
            ' For a dropped statement, the reader comes from a query that returns no rows, so the
            ' caller sees an empty result and the database is left unchanged.
            If cmd Is Nothing Then cmd = New Sqlite.SqliteCommand("SELECT 0 WHERE 0", m_Conn.Inner)
            Try
                Return New OleDbDataReader(cmd.ExecuteReader(behavior), cmd)
            Catch ex As Sqlite.SqliteException
                cmd.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

    End Class

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly m_Inner As Sqlite.SqliteDataReader
        Private ReadOnly m_Cmd As Sqlite.SqliteCommand

        Friend Sub New(inner As Sqlite.SqliteDataReader, cmd As Sqlite.SqliteCommand)
            m_Inner = inner
            m_Cmd = cmd
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return m_Inner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return m_Inner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return m_Inner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return m_Inner.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Sub Close()
            If Not m_Inner.IsClosed Then m_Inner.Close()
            m_Cmd.Dispose()
        End Sub

        Public Overrides Function Read() As Boolean
            Return m_Inner.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return m_Inner.NextResult()
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return m_Inner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            For i As Integer = 0 To m_Inner.FieldCount - 1
                If String.Equals(m_Inner.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return m_Inner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Dim t As Type = m_Inner.GetFieldType(ordinal)
            ' Only the field type reported by SQLite is mapped from Long to Integer, while
            ' JetValue keeps a value outside the Integer range as Long; the two can disagree on
            ' such a row, which a Jet Long column could never hold.
            If t Is GetType(Long) Then Return GetType(Integer)
            Return t
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return JetSql.JetValue(m_Inner.GetValue(ordinal))
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return m_Inner.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return m_Inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return m_Inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            ' Dates are stored as text, so this parses the text with the current culture, and a
            ' value written under another culture may fail or be read differently;
            ' System.Data.OleDb returns the stored date without any parsing.
            Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return m_Inner.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return m_Inner.GetSchemaTable()
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class

    ''' <summary>Jet SQL as SQLite reads it, and values as Jet gives them.</summary>
    Friend NotInheritable Class JetSql

        Private Sub New()
        End Sub

        ''' <summary>The Data Source of a Jet connection string as a path of this machine.</summary>
        Friend Shared Function DataSourceOf(ByVal connectionString As String) As String
            Dim strPath As String = ""
            ' Only the Data Source key is read, so Provider, passwords, mode and every other key
            ' are ignored; System.Data.OleDb loads the provider that is named and passes those
            ' settings to it.
            For Each part As String In connectionString.Split(";"c)
                Dim n As Integer = part.IndexOf("="c)
                If n > 0 AndAlso String.Equals(part.Substring(0, n).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    strPath = part.Substring(n + 1).Trim().Trim("'"c, """"c).Trim()
                End If
            Next
            If strPath = "" Then Return ""
            If strPath.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                Dim strDir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(strDir) Then strDir = AppDomain.CurrentDomain.BaseDirectory
                strPath = strDir.TrimEnd("\"c, "/"c) & "/" & strPath.Substring("|DataDirectory|".Length).TrimStart("\"c, "/"c)
            End If
            If Path.DirectorySeparatorChar = "/"c Then strPath = strPath.Replace("\"c, "/"c)
            Return MatchCase(strPath)
        End Function

        ''' <summary>Files on Windows are found whatever the case of the name; so here.</summary>
        Private Shared Function MatchCase(ByVal strPath As String) As String
            If File.Exists(strPath) Then Return strPath
            Try
                Dim strDir As String = Path.GetDirectoryName(strPath)
                If strDir <> "" AndAlso Directory.Exists(strDir) Then
                    For Each f As String In Directory.GetFiles(strDir)
                        If String.Equals(Path.GetFileName(f), Path.GetFileName(strPath), StringComparison.OrdinalIgnoreCase) Then Return f
                    Next
                End If
            Catch ex As IOException
            End Try
            Return strPath
        End Function

        ''' <summary>
        ''' SQLite text of a Jet statement: "?" becomes @p1, @p2…; Left( becomes JetLeft( (LEFT is a
        ''' keyword in SQLite). ALTER TABLE … ALTER COLUMN gives Nothing: column types do not bind
        ''' in SQLite.
        ''' </summary>
        Friend Shared Function Translate(ByVal strSql As String, ByVal intParams As Integer) As String
            Dim s As String = If(strSql, "").Trim()
            If Text.RegularExpressions.Regex.IsMatch(s, "^ALTER\s+TABLE\s+\S+\s+ALTER\s+COLUMN\b", Text.RegularExpressions.RegexOptions.IgnoreCase) Then Return Nothing
            Dim sb As New StringBuilder(s.Length + 16)
            Dim n As Integer = 0
            Dim i As Integer = 0
            Do While i < s.Length
                Dim ch As Char = s(i)
                If ch = "'"c OrElse ch = """"c Then
                    Dim j As Integer = i + 1
                    Do While j < s.Length
                        If s(j) = ch Then
                            If j + 1 < s.Length AndAlso s(j + 1) = ch Then
                                j += 2
                                Continue Do
                            End If
                            Exit Do
                        End If
                        j += 1
                    Loop
                    sb.Append(s, i, Math.Min(j + 1, s.Length) - i)
                    i = j + 1
                ElseIf ch = "["c Then
                    Dim j As Integer = s.IndexOf("]"c, i)
                    If j < 0 Then j = s.Length - 1
                    sb.Append(s, i, j + 1 - i)
                    i = j + 1
                ElseIf ch = "?"c Then
                    n += 1
                    sb.Append("@p").Append(n.ToString(CultureInfo.InvariantCulture))
                    i += 1
                ElseIf Char.IsLetter(ch) OrElse ch = "_"c Then
                    Dim j As Integer = i
                    Do While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c)
                        j += 1
                    Loop
                    Dim word As String = s.Substring(i, j - i)
                    Dim k As Integer = j
                    Do While k < s.Length AndAlso Char.IsWhiteSpace(s(k))
                        k += 1
                    Loop
                    If k < s.Length AndAlso s(k) = "("c AndAlso String.Equals(word, "Left", StringComparison.OrdinalIgnoreCase) Then
                        word = "JetLeft"
                    End If
                    sb.Append(word)
                    i = j
                Else
                    sb.Append(ch)
                    i += 1
                End If
            Loop
            Return sb.ToString()
        End Function

        ''' <summary>A parameter value as SQLite stores it: booleans as Jet's -1/0, dates as text.</summary>
        Friend Shared Function ParameterValue(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Boolean Then Return If(CBool(value), -1, 0)
            Return value
        End Function

        ''' <summary>Whole numbers as Jet's Long (Integer) where they fit.</summary>
        Friend Shared Function JetValue(ByVal value As Object) As Object
            If TypeOf value Is Long Then
                Dim l As Long = CLng(value)
                If l >= Integer.MinValue AndAlso l <= Integer.MaxValue Then Return CInt(l)
            End If
            Return value
        End Function
    End Class

    ''' <summary>The Access functions the program's SQL calls, registered with SQLite.</summary>
    Friend NotInheritable Class JetFunctions

        Private Shared s_blnDone As Boolean

        Private Sub New()
        End Sub

        Friend Shared Sub Register()
            If s_blnDone Then Exit Sub
            Sqlite.SqliteFunction.RegisterFunction(GetType(JetMid))
            Sqlite.SqliteFunction.RegisterFunction(GetType(JetLeft))
            Sqlite.SqliteFunction.RegisterFunction(GetType(JetStr))
            Sqlite.SqliteFunction.RegisterFunction(GetType(JetVal))
            s_blnDone = True
        End Sub

        Friend Shared Function Text(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Visual Basic's Val: the number at the start of the text, 0 if none.</summary>
        Friend Shared Function ValOf(ByVal value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            If TypeOf value Is Long OrElse TypeOf value Is Double OrElse TypeOf value Is Integer Then Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
            Return Microsoft.VisualBasic.Conversion.Val(Convert.ToString(value, CultureInfo.InvariantCulture))
        End Function
    End Class

    ''' <summary>Mid(text, start[, length]): 1-based.</summary>
    <Sqlite.SqliteFunction(Name:="Mid", Arguments:=-1, FuncType:=Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetMid
        Inherits Sqlite.SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Dim s As String = JetFunctions.Text(args(0))
            If s Is Nothing Then Return DBNull.Value
            Dim start As Integer = CInt(JetFunctions.ValOf(args(1)))
            If start < 1 Then Throw New ArgumentException("Invalid procedure call or argument (Mid)")
            If start > s.Length Then Return ""
            If args.Length < 3 Then Return s.Substring(start - 1)
            Dim len As Integer = CInt(JetFunctions.ValOf(args(2)))
            If len < 0 Then Throw New ArgumentException("Invalid procedure call or argument (Mid)")
            Return s.Substring(start - 1, Math.Min(len, s.Length - start + 1))
        End Function
    End Class

    ''' <summary>Left(text, length).</summary>
    <Sqlite.SqliteFunction(Name:="JetLeft", Arguments:=2, FuncType:=Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetLeft
        Inherits Sqlite.SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Dim s As String = JetFunctions.Text(args(0))
            If s Is Nothing Then Return DBNull.Value
            Dim len As Integer = CInt(JetFunctions.ValOf(args(1)))
            Return s.Substring(0, Math.Min(Math.Max(len, 0), s.Length))
        End Function
    End Class

    ''' <summary>Str(number): the number as text, with a leading space when not negative.</summary>
    <Sqlite.SqliteFunction(Name:="Str", Arguments:=1, FuncType:=Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetStr
        Inherits Sqlite.SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Microsoft.VisualBasic.Conversion.Str(JetFunctions.ValOf(args(0)))
        End Function
    End Class

    ''' <summary>Val(text): the number at the start of the text.</summary>
    <Sqlite.SqliteFunction(Name:="Val", Arguments:=1, FuncType:=Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetVal
        Inherits Sqlite.SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Return JetFunctions.ValOf(args(0))
        End Function
    End Class

End Namespace
