Imports FreeScheduler

' The memo manager and the alarms, run through the program's own forms. The forms reach each
' other through their default instances (frmMemoAdd fills frmMemo, frmAlarm refreshes FrmMain), so
' the tests use those too. Each test works on a fresh copy of the shipped data file and an INI
' file of its own.
Public Class MemoAlarmTests
    Implements IDisposable

    Private ReadOnly strBin As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly strWork As String = Path.Combine(Path.GetTempPath(), "memo-" & Guid.NewGuid().ToString("N"))
    ' Every message box text, in order, and the answers to give (Yes when the queue is empty).
    Private ReadOnly 메시지 As New List(Of String)
    Private ReadOnly 답 As New Queue(Of DialogResult)

    Private Shared ReadOnly Property 폼 As FreeScheduler.My.MyProject.MyForms
        Get
            Return FreeScheduler.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        Directory.CreateDirectory(strWork)
        If Db_Open_Plag Then DbClose()
        File.Copy(Path.Combine(strBin, "fsched.mdb"), Path.Combine(strWork, "fsched.mdb"))
        IniFileName = Path.Combine(strWork, "fsched.ini")
        DbFile_Path = Path.Combine(strWork, "fsched.mdb")
        m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path & "' ;Mode=Share Deny None"
        m_strConn2 = m_strConn
        ' The main window's clock tick also turns the quotes; they stay off here.
        WriteIni(IniFileName, "fsched", "blnMaximVisible", "False")
        DbOpen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        폼.frmMemo = Nothing
        폼.frmAlarm = Nothing
        폼.frmMemoFind = Nothing
        폼.frmmailalarm = Nothing
        폼.FrmMain = Nothing
        If Db_Open_Plag Then DbClose()
        Try
            Directory.Delete(strWork, True)
        Catch
        End Try
    End Sub

    ' Runs show (which opens a modal dialog of the program, or a message box) while timers work
    ' it: script gets the dialog of type T once it is shown, and every message box is recorded and
    ' answered.
    Private Sub 대화(Of T As Form)(show As Action, Optional script As Action(Of T) = Nothing)
        Dim acted As Boolean = False
        Dim 시작 As DateTime = DateTime.Now
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If frm.GetType().Name = "MessageBoxForm" AndAlso frm.Visible Then
                        Dim fld = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        메시지.Add(CStr(fld.GetValue(frm)))
                        frm.DialogResult = If(답.Count > 0, 답.Dequeue(), DialogResult.Yes)
                    ElseIf Not acted AndAlso script IsNot Nothing AndAlso TypeOf frm Is T AndAlso frm.Visible Then
                        acted = True
                        script(DirectCast(frm, T))
                        If Not frm.IsDisposed AndAlso frm.Visible AndAlso frm.Modal Then frm.Close()
                    ElseIf DateTime.Now > 시작.AddSeconds(60) AndAlso frm.Modal Then
                        메시지.Add("timeout: " & frm.Text)
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        tmr.Start()
        Try
            show()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        If script IsNot Nothing Then Assert.True(acted, GetType(T).Name & " was not shown")
    End Sub

    Private Function 값(sql As String) As String
        If Not Db_Open_Plag Then DbOpen()
        Return Convert.ToString(db.ExecuteScalar(sql))
    End Function

    Private Sub 실행(sql As String)
        If Not Db_Open_Plag Then DbOpen()
        db.ExecuteNonQuery(sql)
    End Sub

    ' The memo manager as the main window opens it, with one new memo holding text.
    Private Function 메모추가(제목 As String, 본문 As String) As frmMemo
        Dim memo As frmMemo = 폼.frmMemo
        memo.Show()
        Application.DoEvents()
        대화(Of frmMemoAdd)(Sub() memo.tbtnNewmemo.PerformClick(),
            Sub(f)
                f.txtMemo.Text = 제목
                f.btnOk.PerformClick()
            End Sub)
        memo.rtxtMemo.Text = 본문
        memo.tlsSave.PerformClick()
        Return memo
    End Function

    <Fact>
    Public Sub Memo_SavedWithItsPlainTextAndFoundAcrossMemos()
        메모추가("장보기", "사과 세 개와 배")
        메모추가("회의", "오후 세 시 회의")
        Assert.Equal("사과 세 개와 배", 값("select f_본문텍스트 from T_Memo where f_제목 = '장보기'"))
        Assert.Equal("0", 값("select f_비밀글 from T_Memo where f_제목 = '장보기'"))
        Assert.StartsWith("{\rtf", 값("select f_본문 from T_Memo where f_제목 = '장보기'"))

        ' The search mode lists the memos whose title or text hold the words, and shows the first.
        Dim memo As frmMemo = 폼.frmMemo
        memo.btn검색모드.PerformClick()
        memo.txtFind.Text = "사과"
        memo.btnFind.PerformClick()
        Assert.Equal(1, memo.GrdTitle.RowCount)
        Assert.Equal("장보기", memo.GrdTitle.Item(2, 0).Value)
        Assert.Equal("사과 세 개와 배", memo.rtxtMemo.Text)

        memo.txtFind.Text = "세"
        memo.btnFind.PerformClick()
        Assert.Equal(2, memo.GrdTitle.RowCount)
    End Sub

    <Fact>
    Public Sub MemoFind_MatchCaseAndWholeWord()
        Dim memo As frmMemo = 메모추가("과일", "pineapple apple Apple")
        memo.tlsFind.PerformClick()
        Dim find As frmMemoFind = 폼.frmMemoFind

        ' Whole word passes over "pineapple"; without match case "Apple" is the next hit.
        find.chkMatchWord.Checked = True
        find.txtFindorReplace.Text = "apple"
        find.btnFind.PerformClick()
        Assert.Equal(10, memo.rtxtMemo.SelectionStart)
        find.btnFind.PerformClick()
        Assert.Equal(16, memo.rtxtMemo.SelectionStart)

        ' Match case alone finds "Apple" only.
        find.Close()
        memo.tlsFind.PerformClick()
        find = 폼.frmMemoFind
        find.chkMatchCase.Checked = True
        find.txtFindorReplace.Text = "Apple"
        find.btnFind.PerformClick()
        Assert.Equal(16, memo.rtxtMemo.SelectionStart)
        대화(Of Form)(Sub() find.btnFind.PerformClick())
        Assert.Contains(메시지, Function(m) m.Contains("더 이상 발견되지"))
    End Sub
End Class
