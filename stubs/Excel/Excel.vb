' Stand-in for Microsoft Excel's COM automation (Microsoft.Office.Interop.Excel): the members the
' address book, weekly and monthly exports call, early bound (New ApplicationClass) or late bound
' (CreateObject("excel.application")). Excel does not exist here. A workbook is cells in memory;
' Open reads it and Save writes it as a plain text file (one line a row, cells split by tabs, a
' line "\S<name>" starting each sheet, \\ \t \n \r escaped), so an export can be imported again.
' Excel shown to the user (Visible = True) has no window here: each open workbook that came from
' a file is written back to that file, where the user (or an import) finds what was filled in.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Every object lives only in memory: Application owns Workbooks, each Workbook owns its
    ''' Sheets, and a Worksheet keeps cell values in a dictionary keyed by row times 100000 plus
    ''' column, which Range only addresses. Save and Load turn that dictionary into the text format
    ''' and back.
    ''' </summary>
    Public Class Application
        Private m_Visible As Boolean
        Private ReadOnly m_Workbooks As Workbooks
        Friend Selection As Range

        Public Sub New()
            m_Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return m_Workbooks
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                If value Then
                    For Each wb As Workbook In m_Workbooks.List
                        If wb.FullName <> "" Then wb.Save()
                    Next
                End If
            End Set
        End Property

        Public Sub Quit()
            ' Drops every open workbook without writing any of them; Excel asks the user about
            ' unsaved changes first unless alerts are off.
            m_Workbooks.Close()
        End Sub
    End Class

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly m_App As Application
        Friend ReadOnly List As New List(Of Workbook)

        Friend Sub New(app As Application)
            m_App = app
        End Sub

        ' A new workbook has three empty sheets, as Excel's default.
        Public Function Add() As Workbook
            Dim wb As New Workbook(m_App, "")
            wb.Worksheets.Add("Sheet1")
            wb.Worksheets.Add("Sheet2")
            wb.Worksheets.Add("Sheet3")
            List.Add(wb)
            Return wb
        End Function

        Public Function Open(Filename As String) As Workbook
            Dim path As String = Filename.Replace("\"c, "/"c)
            If Not System.IO.File.Exists(path) Then
                Throw New System.IO.FileNotFoundException("'" & Filename & "' 파일을 찾을 수 없습니다.", Filename)
            End If
            Dim wb As New Workbook(m_App, path)
            wb.Load()
            List.Add(wb)
            Return wb
        End Function

        Public Sub Close()
            List.Clear()
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly m_App As Application
        Private m_Path As String
        Private ReadOnly m_Sheets As Sheets

        Friend Sub New(app As Application, path As String)
            m_App = app
            m_Path = path
            m_Sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return m_App
            End Get
        End Property

        Public ReadOnly Property FullName As String
            Get
                Return m_Path
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return m_Sheets
            End Get
        End Property

        Public Sub Save()
            ' A workbook made by Add has no path, so saving it throws here, whereas Excel saves it
            ' under a default name.
            If m_Path = "" Then Throw New InvalidOperationException("저장할 파일 이름이 없습니다.")
            Dim sb As New StringBuilder
            For Each ws As Worksheet In m_Sheets.List
                sb.Append("\S").Append(ws.Name).Append(vbLf)
                For r As Integer = 1 To ws.LastRow
                    Dim cells As New List(Of String)
                    For c As Integer = 1 To ws.LastColumn(r)
                        cells.Add(Escape(ws.GetValue(r, c)))
                    Next
                    sb.Append(String.Join(vbTab, cells)).Append(vbLf)
                Next
            Next
            System.IO.File.WriteAllText(m_Path, sb.ToString(), New UTF8Encoding(False))
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            ' Without SaveChanges the workbook is dropped unsaved, where Excel would ask the user
            ' about unsaved changes.
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            m_App.Workbooks.List.Remove(Me)
        End Sub

        Friend Sub Load()
            Dim ws As Worksheet = Nothing
            Dim r As Integer
            For Each line As String In System.IO.File.ReadAllText(m_Path, Encoding.UTF8).Split(ChrW(10))
                If line.EndsWith(vbCr) Then line = line.Substring(0, line.Length - 1)
                If line.StartsWith("\S") Then
                    ws = m_Sheets.Add(line.Substring(2))
                    r = 0
                    Continue For
                End If
                If ws Is Nothing Then
                    If line = "" Then Continue For
                    ws = m_Sheets.Add("Sheet1")
                End If
                r += 1
                If line = "" Then Continue For
                Dim parts() As String = line.Split(ChrW(9))
                For c As Integer = 0 To parts.Length - 1
                    If parts(c) <> "" Then ws.SetValue(r, c + 1, Unescape(parts(c)))
                Next
            Next
            If m_Sheets.List.Count = 0 Then m_Sheets.Add("Sheet1")
        End Sub

        Private Shared Function Escape(value As Object) As String
            If value Is Nothing Then Return ""
            Return CStr(value).Replace("\", "\\").Replace(vbTab, "\t").Replace(vbLf, "\n").Replace(vbCr, "\r")
        End Function

        Private Shared Function Unescape(text As String) As String
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            Do While i < text.Length
                If text(i) = "\"c AndAlso i + 1 < text.Length Then
                    Select Case text(i + 1)
                        Case "t"c : sb.Append(vbTab)
                        Case "n"c : sb.Append(vbLf)
                        Case "r"c : sb.Append(vbCr)
                        Case Else : sb.Append(text(i + 1))
                    End Select
                    i += 2
                Else
                    sb.Append(text(i))
                    i += 1
                End If
            Loop
            Return sb.ToString()
        End Function
    End Class

    Public Class Sheets
        Private ReadOnly m_Book As Workbook
        Friend ReadOnly List As New List(Of Worksheet)

        Friend Sub New(book As Workbook)
            m_Book = book
        End Sub

        ' A sheet is found by its number (from 1).
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                ' A sheet's name is not accepted, because CInt fails on it, whereas Excel's
                ' Worksheets also finds a sheet by name.
                Return List(CInt(Index) - 1)
            End Get
        End Property

        Friend Function Add(name As String) As Worksheet
            Dim ws As New Worksheet(m_Book, name)
            List.Add(ws)
            Return ws
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly m_Book As Workbook
        Private ReadOnly m_Cells As New Dictionary(Of Long, Object)
        Private ReadOnly m_RowHeights As New Dictionary(Of Integer, Double)
        Public Property Name As String

        Friend Sub New(book As Workbook, sheetName As String)
            m_Book = book
            Name = sheetName
        End Sub

        ' The whole sheet as a range: Cells(row, column) is one cell.
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 0, 0)
            End Get
        End Property

        ' An address such as "A1" or "A1:C3".
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = If(TypeOf Cell1 Is Range, DirectCast(Cell1, Range), ParseAddress(CStr(Cell1)))
                If Cell2 Is Nothing Then Return a
                Dim b As Range = If(TypeOf Cell2 Is Range, DirectCast(Cell2, Range), ParseAddress(CStr(Cell2)))
                Return New Range(Me, a.Row, a.Column, b.Row - a.Row + 1, b.Column - a.Column + 1)
            End Get
        End Property

        ' Pastes the clipboard's text (rows by line, cells by tab) at the selected cell.
        Public Sub Paste(Optional Destination As Object = Nothing)
            Dim at As Range = If(TryCast(Destination, Range), m_Book.Application.Selection)
            If at Is Nothing Then at = New Range(Me, 1, 1, 1, 1)
            If Not System.Windows.Forms.Clipboard.ContainsText() Then Exit Sub
            ' Only text is pasted, and each piece is stored as a string; Excel also pastes other
            ' clipboard formats and turns numeric text into numbers.
            Dim lines() As String = System.Windows.Forms.Clipboard.GetText().Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
            For r As Integer = 0 To lines.Length - 1
                Dim parts() As String = lines(r).Split(ChrW(9))
                For c As Integer = 0 To parts.Length - 1
                    SetValue(at.Row + r, at.Column + c, parts(c))
                Next
            Next
        End Sub

        Friend ReadOnly Property Workbook As Workbook
            Get
                Return m_Book
            End Get
        End Property

        Private Function ParseAddress(address As String) As Range
            Dim parts() As String = address.Replace("$", "").ToUpperInvariant().Split(":"c)
            Dim first As Range = ParseCell(parts(0))
            If parts.Length = 1 Then Return first
            Dim last As Range = ParseCell(parts(1))
            Return New Range(Me, first.Row, first.Column, last.Row - first.Row + 1, last.Column - first.Column + 1)
        End Function

        Private Function ParseCell(cell As String) As Range
            Dim col As Integer = 0
            Dim i As Integer = 0
            Do While i < cell.Length AndAlso Char.IsLetter(cell(i))
                col = col * 26 + (AscW(cell(i)) - AscW("A"c) + 1)
                i += 1
            Loop
            If col = 0 OrElse i = cell.Length Then Throw New ArgumentException("잘못된 셀 주소입니다: " & cell)
            Return New Range(Me, CInt(cell.Substring(i)), col, 1, 1)
        End Function

        Private Shared Function Key(row As Integer, column As Integer) As Long
            Return CLng(row) * 100000L + column
        End Function

        Friend Function GetValue(row As Integer, column As Integer) As Object
            Dim v As Object = Nothing
            m_Cells.TryGetValue(Key(row, column), v)
            Return v
        End Function

        Friend Sub SetValue(row As Integer, column As Integer, value As Object)
            If TypeOf value Is Range Then value = DirectCast(value, Range).Value
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                m_Cells.Remove(Key(row, column))
            Else
                m_Cells(Key(row, column)) = value
            End If
        End Sub

        Friend Function LastRow() As Integer
            Dim last As Integer = 0
            For Each k As Long In m_Cells.Keys
                last = Math.Max(last, CInt(k \ 100000L))
            Next
            Return last
        End Function

        Friend Function LastColumn(row As Integer) As Integer
            Dim last As Integer = 0
            For Each k As Long In m_Cells.Keys
                If CInt(k \ 100000L) = row Then last = Math.Max(last, CInt(k Mod 100000L))
            Next
            Return last
        End Function

        Friend Function GetRowHeight(row As Integer) As Double
            ' A row never given a height reports 13.5; Excel reports the standard height, which
            ' follows the workbook's default font.
            Dim h As Double = 13.5
            m_RowHeights.TryGetValue(row, h)
            Return h
        End Function

        Friend Sub SetRowHeight(row As Integer, height As Double)
            m_RowHeights(row) = height
        End Sub
    End Class

    ' A block of cells from (Row, Column); rows and columns of 0 mean "to the sheet's end".
    Public Class Range
        Private ReadOnly m_Sheet As Worksheet
        Private ReadOnly m_Row As Integer
        Private ReadOnly m_Column As Integer
        Private ReadOnly m_Rows As Integer
        Private ReadOnly m_Columns As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, rows As Integer, columns As Integer)
            m_Sheet = sheet
            m_Row = row
            m_Column = column
            m_Rows = rows
            m_Columns = columns
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return m_Row
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return m_Column
            End Get
        End Property

        ' Item(row, column) is the one cell at that place, counted from this range's first cell;
        ' setting it sets that cell's value.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return CellAt(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                CellAt(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Private Function CellAt(RowIndex As Object, ColumnIndex As Object) As Range
            If ColumnIndex Is Nothing Then
                Return New Range(m_Sheet, m_Row + CInt(RowIndex) - 1, m_Column, 1, 1)
            End If
            Return New Range(m_Sheet, m_Row + CInt(RowIndex) - 1, m_Column + CInt(ColumnIndex) - 1, 1, 1)
        End Function

        ' The first cell's value (Nothing when empty); setting it fills every cell of the range.
        Public Property Value As Object
            Get
                ' Excel gives a two-dimensional array for a range of several cells; here the
                ' result is always the first cell's value.
                Return m_Sheet.GetValue(m_Row, m_Column)
            End Get
            Set(value As Object)
                Dim rows As Integer = Math.Max(1, m_Rows)
                Dim cols As Integer = Math.Max(1, m_Columns)
                For r As Integer = 0 To rows - 1
                    For c As Integer = 0 To cols - 1
                        m_Sheet.SetValue(m_Row + r, m_Column + c, value)
                    Next
                Next
            End Set
        End Property

        Public Property RowHeight As Object
            Get
                Return m_Sheet.GetRowHeight(m_Row)
            End Get
            Set(value As Object)
                Dim rows As Integer = If(m_Rows = 0, 1, m_Rows)
                For r As Integer = 0 To rows - 1
                    m_Sheet.SetRowHeight(m_Row + r, CDbl(value))
                Next
            End Set
        End Property

        Public Function [Select]() As Object
            m_Sheet.Workbook.Application.Selection = Me
            Return True
        End Function
    End Class

End Namespace
