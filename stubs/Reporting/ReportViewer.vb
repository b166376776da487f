' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control of Microsoft Report Viewer),
' which this machine lacks. It holds only the members frmReport calls: ReportViewer with
' ProcessingMode, LocalReport, Reset and RefreshReport; LocalReport with ReportPath, DataSources
' and SetParameters; ReportDataSource and ReportParameter. It reads the .rdlc layout (a plain
' RDL XML file) for its DataSet fields and ReportParameters, and shows the parameters and the
' rows of the data source in a plain grid instead of rendering the layout's body.
' It fails as the real one does: SetParameters throws LocalProcessingException when ReportPath
' names no file or a parameter is not declared in the layout; RefreshReport shows the error text.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local = 0
        Remote = 1
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New StringCollection
        Public Property Visible As Boolean = True

        Public Sub New(name As String, value As String, visible As Boolean)
            Me.Name = name
            Values.Add(value)
            Me.Visible = visible
        End Sub

        Public Sub New(name As String, value As String)
            Me.New(name, value, True)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)

        Default Public Overloads ReadOnly Property Item(name As String) As ReportDataSource
            Get
                For Each s As ReportDataSource In Me
                    If String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase) Then Return s
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class LocalProcessingException
        Inherits Exception

        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class LocalReport
        Private ReadOnly _dataSources As New ReportDataSourceCollection
        Private ReadOnly _values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Property ReportPath As String
        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return _dataSources
            End Get
        End Property

        ' Values set so far, by parameter name (what the viewer shows).
        Friend ReadOnly Property ParameterValues As Dictionary(Of String, String)
            Get
                Return _values
            End Get
        End Property

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim layout As XDocument = LoadDefinition()
            Dim declared As List(Of String) = DeclaredParameters(layout)
            For Each p As ReportParameter In parameters
                If Not declared.Contains(p.Name, StringComparer.OrdinalIgnoreCase) Then
                    Throw New LocalProcessingException("An error occurred during local report processing.",
                        New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report."))
                End If
                ' Only the first value of each parameter is kept, so a multivalue parameter shows
                ' one value here, while the real LocalReport keeps them all.
                _values(p.Name) = If(p.Values.Count > 0, p.Values(0), Nothing)
            Next
        End Sub

        Public Sub SetParameters(parameter As ReportParameter)
            SetParameters({parameter})
        End Sub

        Friend Sub Clear()
            _dataSources.Clear()
            _values.Clear()
            ReportPath = Nothing
        End Sub

        ' Reads the layout; a missing path is the real viewer's "definition has not been specified".
        Friend Function LoadDefinition() As XDocument
            Dim path As String = ReportPath
            If String.IsNullOrEmpty(path) Then
                Throw New LocalProcessingException("An error occurred during local report processing.",
                    New InvalidOperationException("The report definition for report '' has not been specified."))
            End If
            If Not IO.File.Exists(path) AndAlso IO.File.Exists(path.Replace("\"c, "/"c)) Then path = path.Replace("\"c, "/"c)
            If Not IO.File.Exists(path) Then
                Throw New LocalProcessingException("An error occurred during local report processing.",
                    New IO.FileNotFoundException("Could not find file '" & ReportPath & "'.", ReportPath))
            End If
            Try
                Return XDocument.Load(path)
            Catch ex As Exception
                Throw New LocalProcessingException("An error occurred during local report processing.",
                    New InvalidOperationException("The definition of the report '" & ReportPath & "' is invalid.", ex))
            End Try
        End Function

        Friend Shared Function DeclaredParameters(layout As XDocument) As List(Of String)
            Return (From e In layout.Descendants() Where e.Name.LocalName = "ReportParameter"
                    Select CStr(e.Attribute("Name"))).ToList()
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private _localReport As New LocalReport
        Private ReadOnly txtParameters As New TextBox With {.Name = "txtParameters", .Multiline = True, .ReadOnly = True, .Dock = DockStyle.Top, .Height = 60}
        Private ReadOnly grdRows As New DataGridView With {.Name = "grdRows", .Dock = DockStyle.Fill, .ReadOnly = True,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}

        ''' <summary>
        ''' The mode is stored but never consulted, so Remote works no differently here, whereas the
        ''' real viewer then works from its ServerReport.
        ''' </summary>
        Public Property ProcessingMode As ProcessingMode = ProcessingMode.Local

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        Public Sub New()
            Controls.Add(grdRows)
            Controls.Add(txtParameters)
        End Sub

        ' Back to the state of a new viewer: no layout, data sources or parameters.
        Public Sub Reset()
            _localReport = New LocalReport
            ProcessingMode = ProcessingMode.Local
            txtParameters.Text = ""
            grdRows.Columns.Clear()
        End Sub

        ' Shows the parameters and the rows of the layout's data set, or the error as the real viewer does.
        Public Sub RefreshReport()
            ' Processing runs synchronously and fills a grid of fields and rows instead of
            ' rendering the layout's body in the background as the real viewer does.
            grdRows.Columns.Clear()
            Try
                Dim layout As XDocument = _localReport.LoadDefinition()
                Dim lines As New List(Of String)
                For Each name As String In LocalReport.DeclaredParameters(layout)
                    If Not _localReport.ParameterValues.ContainsKey(name) Then
                        Throw New InvalidOperationException("The '" & name & "' parameter is missing a value")
                    End If
                    lines.Add(name & " = " & _localReport.ParameterValues(name))
                Next
                For Each dataSet As XElement In layout.Descendants().Where(Function(e) e.Name.LocalName = "DataSet")
                    Dim dsName As String = CStr(dataSet.Attribute("Name"))
                    Dim source As ReportDataSource = _localReport.DataSources(dsName)
                    If source Is Nothing Then
                        Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & dsName & "'.")
                    End If
                    ' Only a DataTable is shown; any other value, such as a list of objects the
                    ' real viewer would bind, leaves that data set out without an error.
                    Dim table As DataTable = TryCast(source.Value, DataTable)
                    If table Is Nothing OrElse Not dataSet.Descendants().Any(Function(e) e.Name.LocalName = "Field") Then Continue For
                    Dim fields = dataSet.Descendants().Where(Function(e) e.Name.LocalName = "Field").ToList()
                    For Each f As XElement In fields
                        grdRows.Columns.Add(CStr(f.Attribute("Name")), CStr(f.Attribute("Name")))
                    Next
                    For Each r As DataRow In table.Rows
                        Dim cells As New List(Of Object)
                        For Each f As XElement In fields
                            Dim col As String = f.Elements().Where(Function(e) e.Name.LocalName = "DataField").Select(Function(e) e.Value).FirstOrDefault()
                            cells.Add(If(col IsNot Nothing AndAlso table.Columns.Contains(col), r(col), CObj("#Error")))
                        Next
                        grdRows.Rows.Add(cells.ToArray())
                    Next
                Next
                txtParameters.Text = String.Join(Environment.NewLine, lines)
            Catch ex As Exception
                Dim msg As String = ex.Message
                If ex.InnerException IsNot Nothing Then msg &= Environment.NewLine & ex.InnerException.Message
                txtParameters.Text = msg
            End Try
        End Sub
    End Class

End Namespace
