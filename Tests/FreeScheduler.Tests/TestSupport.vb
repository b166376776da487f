Imports System.Reflection
Imports FreeScheduler

' Helpers the test classes share: a work folder with a copy of the shipped data file, the program
' pointed at it, scalar queries, the settings file, and a driver that works the modal dialogs and
' Mono message boxes a test's action opens.
Friend Module TestSupport

    ' The program's default form instances (the forms reach each other through them).
    Friend ReadOnly Property 폼 As FreeScheduler.My.MyProject.MyForms
        Get
            Return FreeScheduler.My.MyProject.Forms
        End Get
    End Property

    ' A fresh folder under the temp folder, named 접두어-<guid>.
    Friend Function 작업폴더(접두어 As String) As String
        Return Path.Combine(Path.GetTempPath(), 접두어 & "-" & Guid.NewGuid().ToString("N"))
    End Function

    ' Creates the work folder, closes an open data file and gives the program the INI file of the folder.
    Friend Sub 작업준비(폴더 As String)
        Directory.CreateDirectory(폴더)
        If Db_Open_Plag Then DbClose()
        IniFileName = Path.Combine(폴더, "fsched.ini")
    End Sub

    ' Copies the shipped data file (beside the test assembly) to 대상 and returns 대상.
    Friend Function 자료사본(대상 As String) As String
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fsched.mdb"), 대상)
        Return 대상
    End Function

    Friend Function 연결문자열(파일 As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & 파일 & "' ;Mode=Share Deny None"
    End Function

    ' Runs sqls, in order, on a connection of its own to the data file of 연결 (a connection string).
    Friend Sub 연결실행(연결 As String, ParamArray sqls As String())
        Dim c As New Clscdb(연결)
        For Each 문 As String In sqls
            c.ExecuteNonQuery(문)
        Next
        c.Close()
    End Sub

    ' Points the program at the data file 파일 (both connection strings); 암호 adds a database password.
    Friend Sub 자료연결(파일 As String, Optional 암호 As String = Nothing)
        DbFile_Path = 파일
        If 암호 Is Nothing Then
            m_strConn = 연결문자열(파일)
        Else
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & 파일 & "' ;Jet OLEDB:Database Password=" & 암호 & "; Mode=Share Deny None"
        End If
        m_strConn2 = m_strConn
    End Sub

    ' One value of the data file (opened first if it is closed), as text.
    Friend Function 값(sql As String) As String
        If Not Db_Open_Plag Then DbOpen()
        Return Convert.ToString(db.ExecuteScalar(sql))
    End Function

    ' A special day in the open data file, with 예고일 days of notice.
    Friend Sub 특기추가(내용 As String, 년월일 As String, 음력 As String, 반복 As String, 주년 As String,
                        Optional 예고일 As String = "0", Optional 삭제여부 As String = "0")
        db.ExecuteNonQuery("insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_주년표시,f_글자색,f_글자굵게,f_글자색여부,f_알람예고일,f_삭제여부) " &
                           "values ('" & 년월일 & "','000000','" & 내용 & "','" & 음력 & "','" & 반복 & "','0','9','t0','" & 예고일 & "','0','" & 주년 & "','-16777216','0','0','9999','" & 삭제여부 & "')")
    End Sub

    ' A value of the [fsched] section of the settings file.
    Friend Sub 설정(키 As String, 값 As String)
        WriteIni(IniFileName, "fsched", 키, 값)
    End Sub

    ' Lets the message loop run (timers included) until cond holds or the time is up.
    Friend Function 기다림(cond As Func(Of Boolean), Optional 초 As Integer = 10) As Boolean
        Dim until = DateTime.Now.AddSeconds(초)
        Do Until cond() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return cond()
    End Function

    ' Disposes every open form, and the password dialog, which is only hidden: left to the
    ' finalizer it takes the process down under Mono.
    Friend Sub 폼정리()
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        폼.frmLogin = Nothing
    End Sub

    ' Deletes the work folder, if it can.
    Friend Sub 폴더삭제(폴더 As String)
        Try
            Directory.Delete(폴더, True)
        Catch
        End Try
    End Sub

    ' Whether frm is a Mono message box.
    Friend Function 메시지상자(frm As Form) As Boolean
        Return frm.GetType().Name = "MessageBoxForm"
    End Function

    ' The text of a Mono message box (its private msgbox_text field).
    Friend Function 메시지글(frm As Form) As String
        Dim fld = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return CStr(fld.GetValue(frm))
    End Function

    ' Runs show while two timers work what it opens: every message box is recorded in 메시지 and
    ' answered (the next answer of 답, or 기본답 when there is none), and script gets the first shown
    ' form of type T (a modal one is then closed, when 모달닫기). Two timers, since a timer's tick does
    ' not come again while its handler waits in a message box of script. After 제한초 seconds (0: never)
    ' a modal form nobody works is cancelled. 끝에DoEvents lets the message loop run once after show;
    ' 실패에메시지 adds the recorded messages to the failure when T was not shown.
    Friend Sub 대화(Of T As Form)(메시지 As List(Of String), 답 As Queue(Of DialogResult), show As Action,
                                  Optional script As Action(Of T) = Nothing,
                                  Optional 끝에DoEvents As Boolean = False,
                                  Optional 기본답 As DialogResult = DialogResult.Yes,
                                  Optional 제한초 As Integer = 60,
                                  Optional 모달닫기 As Boolean = True,
                                  Optional 실패에메시지 As Boolean = False)
        Dim acted As Boolean = False
        Dim 시작 As DateTime = DateTime.Now
        Dim tmrMsg As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim tmrForm As New System.Windows.Forms.Timer With {.Interval = 150}
        AddHandler tmrMsg.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If 메시지상자(frm) AndAlso frm.Visible Then
                        메시지.Add(메시지글(frm))
                        frm.DialogResult = If(답 IsNot Nothing AndAlso 답.Count > 0, 답.Dequeue(), 기본답)
                    ElseIf 제한초 > 0 AndAlso DateTime.Now > 시작.AddSeconds(제한초) AndAlso frm.Modal Then
                        메시지.Add("timeout: " & frm.Text)
                        frm.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        AddHandler tmrForm.Tick,
            Sub()
                If acted OrElse script Is Nothing Then Exit Sub
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf frm Is T AndAlso frm.Visible Then
                        acted = True
                        script(DirectCast(frm, T))
                        If 모달닫기 AndAlso Not frm.IsDisposed AndAlso frm.Visible AndAlso frm.Modal Then frm.Close()
                        Exit For
                    End If
                Next
            End Sub
        tmrMsg.Start()
        tmrForm.Start()
        Try
            show()
            If 끝에DoEvents Then Application.DoEvents()
        Finally
            tmrMsg.Stop()
            tmrForm.Stop()
            tmrMsg.Dispose()
            tmrForm.Dispose()
        End Try
        If script IsNot Nothing Then
            Assert.True(acted, GetType(T).Name & " was not shown" & If(실패에메시지, ": " & String.Join(" | ", 메시지), ""))
        End If
    End Sub

    ' The main window and its daily view, on the given day.
    Friend Function 일별화면(날짜 As Date) As FrmDaily
        Dim main As FrmMain = 폼.FrmMain
        main.Show()
        Application.DoEvents()
        main.TbtnDaily.PerformClick()
        Application.DoEvents()
        Dim daily As FrmDaily = 폼.FrmDaily
        daily.MCalen.SetDate(날짜)
        Application.DoEvents()
        Return daily
    End Function

End Module
