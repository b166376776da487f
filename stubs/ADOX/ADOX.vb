' Stand-in for ADOX (Microsoft ADO Ext. for DDL and Security): the catalog of a Jet data file,
' here a SQLite file (see stubs/OleDb). Appending a column adds it to the table (a new table is
' created with its first column), renaming a column renames it, deleting drops it, a primary key
' becomes a unique index. Each change runs at once on the file named by ActiveConnection.
Option Strict On

Imports System.Collections.Generic
Imports System.Data
Imports System.Data.OleDb

Namespace Global.ADOX

    Public Enum DataTypeEnum
        adInteger = 3
        adVarWChar = 202
    End Enum

    Public Enum KeyTypeEnum
        adKeyPrimary = 1
    End Enum

    Public Class Catalog

        Private m_Conn As Object
        ' Tables appended with no column yet: SQLite makes a table with its first column.
        Friend ReadOnly PendingTables As New Dictionary(Of String, Table)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>A Jet connection string (or an OleDbConnection) naming the data file.</summary>
        Public Property ActiveConnection As Object
            Get
                Return m_Conn
            End Get
            Set(value As Object)
                If TypeOf value Is OleDbConnection Then
                    m_Conn = DirectCast(value, OleDbConnection).ConnectionString
                Else
                    m_Conn = value
                End If
            End Set
        End Property

        Public ReadOnly Property Tables As Tables
            Get
                Return New Tables(Me)
            End Get
        End Property

        ''' <summary>Runs one statement on the data file.</summary>
        Friend Sub Execute(ByVal strSql As String)
            Using conn As New OleDbConnection(CStr(m_Conn))
                conn.Open()
                Using cmd As New OleDbCommand(strSql, conn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>The column names of a table, in order; Nothing when there is no such table.</summary>
        Friend Function ColumnNames(ByVal strTable As String) As List(Of String)
            Dim names As New List(Of String)
            Using conn As New OleDbConnection(CStr(m_Conn))
                conn.Open()
                Using cmd As New OleDbCommand("PRAGMA table_info(" & Quote(strTable) & ")", conn)
                    Using rd As OleDbDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            names.Add(CStr(rd("name")))
                        End While
                    End Using
                End Using
            End Using
            If names.Count = 0 Then Return Nothing
            Return names
        End Function

        Friend Shared Function Quote(ByVal strName As String) As String
            Return "[" & strName & "]"
        End Function

        ''' <summary>
        ''' DefinedSize never reaches the file: each column that is not adInteger becomes TEXT with
        ''' no length, whereas ADOX on Jet makes a text column that holds at most DefinedSize
        ''' characters.
        ''' </summary>
        Friend Shared Function SqlType(ByVal col As Column) As String
            Return If(col.Type = DataTypeEnum.adInteger, "INTEGER", "TEXT")
        End Function
    End Class

    Public Class CatalogClass
        Inherits Catalog
    End Class

    Public Class Tables

        Private ReadOnly m_Cat As Catalog

        Friend Sub New(cat As Catalog)
            m_Cat = cat
        End Sub

        ''' <summary>The table of that name; an error when the data file has none.</summary>
        Default Public ReadOnly Property Item(ByVal name As Object) As Table
            Get
                ' Only a name finds a table here: an ordinal such as 0 becomes the name "0",
                ' whereas ADOX also finds a table by its position.
                Dim strName As String = CStr(name)
                If m_Cat.PendingTables.ContainsKey(strName) Then Return m_Cat.PendingTables(strName)
                If m_Cat.ColumnNames(strName) Is Nothing Then
                    Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                End If
                Dim t As New Table
                t.Name = strName
                t.Attach(m_Cat, True)
                Return t
            End Get
        End Property

        ''' <summary>Adds a table. SQLite has no table without columns, so a table appended empty is made with its first column.</summary>
        Public Sub Append(ByVal item As Object)
            Dim t As Table = DirectCast(item, Table)
            If m_Cat.ColumnNames(t.Name) IsNot Nothing OrElse m_Cat.PendingTables.ContainsKey(t.Name) Then
                Throw New ArgumentException("Table '" & t.Name & "' already exists.")
            End If
            t.Attach(m_Cat, False)
            If Not t.Exists Then m_Cat.PendingTables(t.Name) = t
        End Sub
    End Class

    Public Class Table

        Private m_Cat As Catalog
        Private m_blnExists As Boolean
        Private ReadOnly m_Columns As Columns
        Private ReadOnly m_Keys As Keys

        Public Sub New()
            m_Columns = New Columns(Me)
            m_Keys = New Keys(Me)
        End Sub

        Public Property Name As String = ""

        Public ReadOnly Property Columns As Columns
            Get
                Return m_Columns
            End Get
        End Property

        Public ReadOnly Property Keys As Keys
            Get
                Return m_Keys
            End Get
        End Property

        Public ReadOnly Property ParentCatalog As Catalog
            Get
                Return m_Cat
            End Get
        End Property

        Friend ReadOnly Property Exists As Boolean
            Get
                Return m_blnExists
            End Get
        End Property

        ''' <summary>Ties the table to the catalog; a new table is created once it has columns.</summary>
        Friend Sub Attach(cat As Catalog, blnExists As Boolean)
            m_Cat = cat
            m_blnExists = blnExists
            If Not blnExists AndAlso m_Columns.Pending.Count > 0 Then
                Create(m_Columns.Pending)
                m_Columns.Pending.Clear()
            End If
        End Sub

        Friend Sub Create(cols As List(Of Column))
            Dim parts As New List(Of String)
            For Each c As Column In cols
                parts.Add(Columns.Definition(c))
            Next
            m_Cat.Execute("CREATE TABLE " & Catalog.Quote(Name) & " (" & String.Join(", ", parts) & ")")
            m_blnExists = True
            m_Cat.PendingTables.Remove(Name)
            For Each c As Column In cols
                c.Attach(Me)
            Next
        End Sub
    End Class

    Public Class TableClass
        Inherits Table
    End Class

    Public Class Column

        Private m_strName As String = ""
        Private m_Table As Table
        Private ReadOnly m_Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The column's name; setting it on a column of a table renames the column in the file.</summary>
        Public Property Name As String
            Get
                Return m_strName
            End Get
            Set(value As String)
                If m_Table IsNot Nothing AndAlso m_Table.Exists AndAlso m_strName <> "" Then
                    m_Table.ParentCatalog.Execute("ALTER TABLE " & Catalog.Quote(m_Table.Name) & " RENAME COLUMN " & Catalog.Quote(m_strName) & " TO " & Catalog.Quote(value))
                End If
                m_strName = value
            End Set
        End Property

        Public Property Type As DataTypeEnum = DataTypeEnum.adVarWChar
        Public Property DefinedSize As Integer
        ''' <summary>
        ''' ParentCatalog is only stored here, and Properties takes any name at any time, giving
        ''' Nothing for one never set. In ADOX, a provider property such as Autoincrement can be
        ''' used only after ParentCatalog is set, and an unknown name raises an error.
        ''' </summary>
        Public Property ParentCatalog As Catalog

        ''' <summary>Provider properties such as "Autoincrement" or "Jet OLEDB:Allow Zero Length".</summary>
        Public Property Properties(ByVal name As String) As Object
            Get
                Dim v As Object = Nothing
                m_Properties.TryGetValue(name, v)
                Return v
            End Get
            Set(value As Object)
                m_Properties(name) = value
            End Set
        End Property

        Friend ReadOnly Property IsAutoIncrement As Boolean
            Get
                Dim v As Object = Properties("Autoincrement")
                Return v IsNot Nothing AndAlso CBool(v)
            End Get
        End Property

        Friend Sub Attach(t As Table)
            m_Table = t
        End Sub
    End Class

    Public Class ColumnClass
        Inherits Column
    End Class

    Public Class Columns

        Private ReadOnly m_Table As Table
        Friend ReadOnly Pending As New List(Of Column)

        Friend Sub New(t As Table)
            m_Table = t
        End Sub

        Friend Shared Function Definition(c As Column) As String
            If c.IsAutoIncrement Then Return Catalog.Quote(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
            Return Catalog.Quote(c.Name) & " " & Catalog.SqlType(c)
        End Function

        ''' <summary>Adds a column (a Column, or a name with its type and size) to the table.</summary>
        Public Sub Append(ByVal item As Object, Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional ByVal DefinedSize As Integer = 0)
            Dim c As Column
            If TypeOf item Is Column Then
                c = DirectCast(item, Column)
            Else
                c = New Column
                c.Name = CStr(item)
                c.Type = Type
                c.DefinedSize = DefinedSize
            End If
            If m_Table.ParentCatalog Is Nothing Then
                Pending.Add(c)
            ElseIf Not m_Table.Exists Then
                m_Table.Create(New List(Of Column) From {c})
            Else
                m_Table.ParentCatalog.Execute("ALTER TABLE " & Catalog.Quote(m_Table.Name) & " ADD COLUMN " & Definition(c))
                c.Attach(m_Table)
            End If
        End Sub

        ''' <summary>Drops a column from the table.</summary>
        Public Sub Delete(ByVal item As Object)
            Dim strName As String = If(TypeOf item Is Column, DirectCast(item, Column).Name, CStr(item))
            m_Table.ParentCatalog.Execute("ALTER TABLE " & Catalog.Quote(m_Table.Name) & " DROP COLUMN " & Catalog.Quote(strName))
        End Sub

        ''' <summary>
        ''' Columns too are found only by name, compared without case; ADOX also takes an ordinal
        ''' position.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As Object) As Column
            Get
                Dim strName As String = Nothing
                For Each s As String In ColumnNames()
                    If String.Equals(s, CStr(name), StringComparison.OrdinalIgnoreCase) Then strName = s
                Next
                If strName Is Nothing Then Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Dim c As New Column
                c.Name = strName
                c.ParentCatalog = m_Table.ParentCatalog
                c.Attach(m_Table)
                Return c
            End Get
        End Property

        Private Function ColumnNames() As List(Of String)
            If m_Table.ParentCatalog Is Nothing OrElse Not m_Table.Exists Then
                Dim l As New List(Of String)
                For Each c As Column In Pending
                    l.Add(c.Name)
                Next
                Return l
            End If
            Return If(m_Table.ParentCatalog.ColumnNames(m_Table.Name), New List(Of String))
        End Function
    End Class

    Public Class Key
        Private ReadOnly m_Columns As New Columns(New Table)

        Public Property Name As String = ""
        Public Property Type As KeyTypeEnum = KeyTypeEnum.adKeyPrimary
        Public Property RelatedTable As String = ""

        ''' <summary>The key's columns (names only).</summary>
        Public ReadOnly Property Columns As Columns
            Get
                Return m_Columns
            End Get
        End Property

        Friend Function ColumnNames() As List(Of String)
            Dim l As New List(Of String)
            For Each c As Column In m_Columns.Pending
                l.Add(c.Name)
            Next
            Return l
        End Function
    End Class

    Public Class KeyClass
        Inherits Key
    End Class

    Public Class Keys
        Private ReadOnly m_Table As Table

        Friend Sub New(t As Table)
            m_Table = t
        End Sub

        ''' <summary>
        ''' Adds a primary key. On the table's autoincrement column it is that column already; any
        ''' other becomes a unique index.
        ''' </summary>
        Public Sub Append(ByVal item As Object, ByVal Type As KeyTypeEnum)
            Dim k As Key = DirectCast(item, Key)
            Dim cols As List(Of String) = k.ColumnNames()
            If cols.Count = 0 Then Exit Sub
            Dim cat As Catalog = m_Table.ParentCatalog
            If k.Type = KeyTypeEnum.adKeyPrimary AndAlso cols.Count = 1 Then
                Using conn As New OleDbConnection(CStr(cat.ActiveConnection))
                    conn.Open()
                    Using cmd As New OleDbCommand("PRAGMA table_info(" & Catalog.Quote(m_Table.Name) & ")", conn)
                        Using rd As OleDbDataReader = cmd.ExecuteReader()
                            While rd.Read()
                                If String.Equals(CStr(rd("name")), cols(0), StringComparison.OrdinalIgnoreCase) AndAlso CInt(rd("pk")) > 0 Then Exit Sub
                            End While
                        End Using
                    End Using
                End Using
            End If
            Dim quoted As New List(Of String)
            For Each s As String In cols
                quoted.Add(Catalog.Quote(s))
            Next
            cat.Execute("CREATE UNIQUE INDEX " & Catalog.Quote(m_Table.Name & "_" & k.Name) & " ON " & Catalog.Quote(m_Table.Name) & " (" & String.Join(", ", quoted) & ")")
        End Sub
    End Class

    ''' <summary>
    ''' Empty here, whereas the ADOX Index has Name, Columns, Unique, PrimaryKey and further
    ''' members.
    ''' </summary>
    Public Class Index
    End Class

    Public Class IndexClass
        Inherits Index
    End Class

End Namespace
