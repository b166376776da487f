''' <summary>
''' Shows a modal report window whose data comes from a caller-supplied query. Show stores the
''' query, two titles and a report file name, then opens the dialog, and its Load handler runs
''' RptView. RptView fills a DataSet over an OleDb connection to m_strConn and binds the first table
''' to the local report as DataSet1. For every report except RptLabel1.rdlc it also passes the title
''' boxes and the print date as parameters. The redisplay button reruns RptView, so edited titles
''' appear.
''' </summary>
Public Class frmReport
    Dim Memo_Sp_Load As Boolean = False
    Dim RepName As String
    Dim strQuery As String
    ''' <summary>
    ''' The fields must be set before ShowDialog, because the Load event it raises reads RepName and
    ''' strQuery.
    ''' </summary>
    Sub Show(parent As IWin32Window, ByVal imQuery As String, imtitle1 As String, imtitle2 As String, imrepname As String)
        txtTitle1.Text = imtitle1
        txtTitle2.Text = imtitle2
        RepName = imrepname
        strQuery = imQuery

        Me.ShowDialog(parent)

    End Sub

    Private Sub FrmReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dispose()

    End Sub

    Private Sub FrmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RptView()
    End Sub
    Private Sub RptView()

        Dim strPrintDate As String
        Dim ds As New DataSet
        Dim daClient As New OleDb.OleDbDataAdapter()
        Dim strQueryOLEDB As String = strQuery
        Dim conn As New OleDb.OleDbConnection(m_strConn)
        Dim cmd As OleDb.OleDbCommand
        conn.Open()
        cmd = New OleDb.OleDbCommand
        Try
        cmd.CommandText = strQueryOLEDB
        cmd.Connection = conn

        strPrintDate = Format(Now, "yyyy/MM/dd")


        daClient.SelectCommand = cmd

        daClient.Fill(ds)

        ' Reset gives a fresh local report, so a rerun adds DataSet1 to an empty data source list.
        Me.ReportViewer1.Reset()

        Me.ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local      '리포트뷰어 방식(로컬 : Local, 서버 : Remote)

        Me.ReportViewer1.LocalReport.ReportPath = Application.StartupPath & "\" & RepName       '리포트 경로

        Me.ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", ds.Tables(0)))      '리포트 데이터셋 지정

        If RepName <> "RptLabel1.rdlc" Then
            Dim p(2) As Microsoft.Reporting.WinForms.ReportParameter
            p(0) = New Microsoft.Reporting.WinForms.ReportParameter("juTitle", Me.txtTitle1.Text, False)   '주제목
            p(1) = New Microsoft.Reporting.WinForms.ReportParameter("buTitle", Me.txtTitle2.Text, False)   '부제목
            p(2) = New Microsoft.Reporting.WinForms.ReportParameter("PrintDate", "출력일자 : " & strPrintDate, False)  '출력일

            Me.ReportViewer1.LocalReport.SetParameters(p)                   '리포트에 매개변수값 전달
        End If

        Me.ReportViewer1.RefreshReport()

        Finally
        ' This runs even when Fill or the report setup throws.
        cmd.Dispose()
        conn.Close()
        daClient.Dispose()
        End Try

    End Sub

#Region "() Control"


#Region "() 폼 크기 조절 이벤트(Resize)"
    Private Sub FrmReport_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.ReportViewer1.Width = Me.Width
        ' The viewer follows the form size, with a fixed 89-pixel cut in height.
        Me.ReportViewer1.Height = Me.Height - 89
    End Sub
#End Region
    Private Sub BtnRedisplay_Click(sender As Object, e As EventArgs) Handles btnRedisplay.Click
        RptView()
    End Sub
#End Region
End Class
