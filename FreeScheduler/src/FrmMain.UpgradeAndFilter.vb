' Holds FrmMain's handlers for several jobs. A one-off repair fills empty flag columns with "0"
' and rewrites old completion markers. An update check compares a downloaded version string with
' 4.7.6 and can launch AutoUpdate.exe. Menu toggles save their state to the INI file. A delayed
' filter box re-queries the active MDI child form, a polling timer reloads data when the
' database's save timestamp moves past the one stored in the INI file, and empty-trash deletes
' flagged rows with their related rows. The filter flag and the delay timer work as a pair, so
' edits to the filter box lead to a single refresh.
Imports Microsoft.Office.Interop
Imports ADOX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set while a filter refresh is pending. TextChanged starts the timer only while this is
    ''' False, and the Tick handler clears it, so a burst of keystrokes gives one refresh, timed
    ''' from the first keystroke rather than the last.
    ''' </summary>
    Dim FilterTextChange_Plag As Boolean

    ''' <summary>
    ''' Started only by TsTxtFilter_TextChanged and stopped on its first Tick, so it fires once for
    ''' each pending refresh.
    ''' </summary>
    Friend WithEvents TmrTxtFilterChangeDelay As System.Windows.Forms.Timer

    ''' <summary>
    ''' Reads every row of each table and writes back only the rows that needed a repair. Each
    ''' UPDATE sets all of that table's checked columns from the values read, so columns that were
    ''' fine are rewritten unchanged.
    ''' </summary>
    Private Sub Mnu352에서360업그레이드임시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu352에서360업그레이드임시.Click

        ' Answering No leaves the database untouched and keeps the normal cursor.
        If MsgBox("프리스케줄러3.52버전에서 3.6.0 이상 버전으로 업그레이드 후 일부 일정이 보이지 않는 현상이 있는경우 실행합니다." & vbCrLf & vbCrLf &
            "이 기능을 실행하시겠습니까? (데이터 양에 따라 시간이 걸릴 수있습니다.", vbInformation + vbYesNo, "자료복구") = vbNo Then Exit Sub
        Cursor = Cursors.WaitCursor

        Dim rs As OleDb.OleDbDataReader
        Dim sql, deleted, ins인명참여, n글자색여부, completed, id As String
        ' Marks the current row as needing an UPDATE. It is cleared after every row so that each
        ' row is judged on its own.
        Dim blnBad As Boolean = False

        '/// 업무
        rs = db.ExecuteReader("Select f_id, f_년월일, f_삭제여부, f_인명참여여부, f_글자색여부, f_완료 from T_Task")
        ' For each task, null deleted, participation and text-colour flags become "0". A
        ' completion value of exactly "1" is replaced by the first eight characters of f_년월일,
        ' which also forces the update.
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If IsDBNull(rs!f_인명참여여부) Then
                blnBad = True
                ins인명참여 = "0"
            Else
                ins인명참여 = Trim(rs!f_인명참여여부)
            End If
            If IsDBNull(rs!f_글자색여부) Then
                blnBad = True
                n글자색여부 = "0"
            Else
                n글자색여부 = Trim(rs!f_글자색여부)
            End If
            ' Any completion value other than "1" is kept as its trimmed self and does not by
            ' itself cause the row to be written.
            If Trim(rs!f_완료) = "1" Then
                blnBad = True
                completed = Mid(rs!f_년월일, 1, 8)
            Else
                completed = Trim(rs!f_완료)
            End If
            If blnBad Then
                ' Every value has its single quotes doubled so that a quote in the data cannot end
                ' the SQL literal. The row is matched by comparing the text form of its id on both
                ' sides, with SQL str on the column and VB Str on the value read.
                sql = "Update T_Task set f_삭제여부 = '" & Replace(deleted, "'", "''") & "',f_글자색여부 = '" & Replace(n글자색여부, "'", "''") & "',f_완료 = '" & Replace(completed, "'", "''") & "',f_인명참여여부 = '" &
                    Replace(ins인명참여, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        ' The remaining tables follow the same pattern with fewer columns. T_TodoTask and
        ' T_Holiday check the deleted and text-colour flags, and the address and memo tables check
        ' only the deleted flag.
        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부, f_글자색여부 from T_TodoTask")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If IsDBNull(rs!f_글자색여부) Then
                blnBad = True
                n글자색여부 = "0"
            Else
                n글자색여부 = Trim(rs!f_글자색여부)
            End If
            If blnBad Then
                sql = "Update T_TodoTask set f_글자색여부 = '" & Replace(n글자색여부, "'", "''") & "',f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부, f_글자색여부 from T_Holiday")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If IsDBNull(rs!f_글자색여부) Then
                blnBad = True
                n글자색여부 = "0"
            Else
                n글자색여부 = Trim(rs!f_글자색여부)
            End If
            If blnBad Then
                sql = "Update T_Holiday set f_글자색여부 = '" & Replace(n글자색여부, "'", "''") & "',f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_Juso")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If blnBad Then
                sql = "Update T_Juso set f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_Daymemo")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If blnBad Then
                sql = "Update T_Daymemo set f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_Memo")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If blnBad Then
                sql = "Update T_Memo set f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_MemoChul")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If blnBad Then
                sql = "Update T_MemoChul set f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        blnBad = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_MonthMemo")
        While rs.Read
            id = rs!f_id
            If IsDBNull(rs!f_삭제여부) Then
                blnBad = True
                deleted = "0"
            Else
                deleted = Trim(rs!f_삭제여부)
            End If
            If blnBad Then
                sql = "Update T_MonthMemo set f_삭제여부 = '" & Replace(deleted, "'", "''") & "'where str(f_id) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
            End If
            blnBad = False
        End While
        rs.Close()

        ' Reloads the views so that rows hidden by null flags show up once the repair is done.
        DataReflash()

        Cursor = Cursors.Default
        MsgBox("작업 완료")

    End Sub

    ''' <summary>
    ''' Fetches fsver.txt from the UpdateServer setting, or from the built-in address when that
    ''' setting is empty. If the fetched version is newer it offers to run the updater.
    ''' </summary>
    Private Sub MnuUpdate_Click(sender As Object, e As EventArgs) Handles MnuUpdate.Click

        ' A failure outside the inner Try, such as a download error, is reported in a message.
        Try

            If My.Computer.Network.IsAvailable Then

                Dim wc As New System.Net.WebClient
                ' The UpdateServer setting (FreeScheduler.exe.config), when set, names the server asked.
                Dim strServer = System.Configuration.ConfigurationManager.AppSettings("UpdateServer")
                Dim version = wc.DownloadString(If(String.IsNullOrEmpty(strServer), "http://www.scheduler-updates.example/", strServer) & "fsver.txt")

                ' A reply longer than 20 characters is not taken as a version string, for example
                ' an error page, so the check is reported as failed instead of being parsed.
                If Len(version) > 20 Then
                    MsgBox("업데이트를 확인할 수 없습니다. 네트워크 연결을 확인해주세요...")
                    Exit Sub
                End If

                ' A single leading "0" is dropped, so a reply of "04.8.0" becomes "4.8.0" before
                ' it is parsed. A string that still does not parse as a Version throws, and the
                ' outer Catch shows that error.
                If Mid(version, 1, 1) = "0" Then
                    version = Mid(version, 2, Len(version) - 1).Trim
                End If

                ' The version is compared component by component as numbers, so "4.10.0" ranks
                ' above "4.7.6".
                If New Version(version.Trim) > New Version("4.7.6") Then

                    ' This inner Try handles failures in launching the updater on their own, so
                    ' they get the file-not-found message rather than the generic one.
                    Try

                        If MsgBox("최신버전이 존재합니다." & vbCrLf & vbCrLf & "업데이트 프로그램을 실행할까요?",
                       MsgBoxStyle.Question + MsgBoxStyle.YesNo, "업데이트 확인") = MsgBoxResult.No Then Exit Sub

                        ' The End statement stops the application right after the updater has been
                        ' started, so this program is not running while the updater works.
                        Process_Start_Link(My.Application.Info.DirectoryPath & "\AutoUpdate.exe")
                        End

                    Catch ex As Exception

                        ' An error number of 5 is shown as a missing AutoUpdate.exe together with
                        ' its full path. Any other error shows its own message.
                        If Err.Number = 5 Then
                            MsgBox(My.Application.Info.DirectoryPath & "\AutoUpdate.exe" & " 파일을 찾을 수 없습니다.")
                        Else
                            MsgBox(ex.Message, vbExclamation, Me.Text)
                        End If

                    End Try

                Else
                    MsgBox("현재 프리스케줄러 최신버전을 사용하고있습니다..")

                End If

            Else
                MsgBox("인터넷 연결을 확인하세요")

            End If

        Catch ex As Exception

            MsgBox(ex.Message, vbExclamation, Me.Text)

        End Try

    End Sub

    '/// 화면 하단 격언 출력, 출력위치에 쓰기
    Private Sub MnuPhraseView_Click(sender As Object, e As EventArgs) Handles MnuPhraseView.Click

        '/// 격언
        WriteIni(IniFileName, "fsched", "blnMaximVisible", CStr(MnuPhraseView.Checked))

        ' The Checked state is written to the INI file before the label is shown or hidden, so the
        ' saved setting matches the screen. The phrase is loaded again each time it is turned on.
        If MnuPhraseView.Checked Then
            Lbl경구.Visible = True
            Sub_Phrase()
        Else
            Lbl경구.Visible = False
        End If

    End Sub

    '/// 툴바 아이콘 텍스트 출력, 출력위치에 쓰기
    Private Sub MnuToolbariConView_Click(sender As Object, e As EventArgs) Handles MnuToolbariConView.Click

        '/// 툴바 아이콘 텍스트 보기
        WriteIni(IniFileName, "fsched", "bnlToolbarIconView", CStr(MnuToolbariConView.Checked))

        ' The meaning is inverted: unchecked shows each caption beneath its icon, and checked
        ' shows icons only. The image-only branch leaves TextImageRelation as it was and changes
        ' only DisplayStyle.
        If MnuToolbariConView.Checked = False Then

            TbtnDaily.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnDaily.TextImageRelation = TextImageRelation.ImageAboveText

            TbtnWeekly.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnWeekly.TextImageRelation = TextImageRelation.ImageAboveText

            TbtnMonthly.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnMonthly.TextImageRelation = TextImageRelation.ImageAboveText

            TbtnFind.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnFind.TextImageRelation = TextImageRelation.ImageAboveText

            TbtnBackup.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnBackup.TextImageRelation = TextImageRelation.ImageAboveText

            Tbtn인쇄.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Tbtn인쇄.TextImageRelation = TextImageRelation.ImageAboveText

            TbtnHoliday.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnHoliday.TextImageRelation = TextImageRelation.ImageAboveText

            TbtnAlarm.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            TbtnAlarm.TextImageRelation = TextImageRelation.ImageAboveText

            tbtn주소록.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            tbtn주소록.TextImageRelation = TextImageRelation.ImageAboveText

            tbtn메모관리.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            tbtn메모관리.TextImageRelation = TextImageRelation.ImageAboveText

            Tbtn휴지통.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Tbtn휴지통.TextImageRelation = TextImageRelation.ImageAboveText

            Mnu선택보기.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Mnu선택보기.TextImageRelation = TextImageRelation.ImageAboveText

            tbtn트레이.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            tbtn트레이.TextImageRelation = TextImageRelation.ImageAboveText

        Else

            TbtnDaily.DisplayStyle = ToolStripItemDisplayStyle.Image

            TbtnWeekly.DisplayStyle = ToolStripItemDisplayStyle.Image

            TbtnMonthly.DisplayStyle = ToolStripItemDisplayStyle.Image

            TbtnFind.DisplayStyle = ToolStripItemDisplayStyle.Image

            TbtnBackup.DisplayStyle = ToolStripItemDisplayStyle.Image

            Tbtn인쇄.DisplayStyle = ToolStripItemDisplayStyle.Image

            TbtnHoliday.DisplayStyle = ToolStripItemDisplayStyle.Image

            TbtnAlarm.DisplayStyle = ToolStripItemDisplayStyle.Image

            tbtn주소록.DisplayStyle = ToolStripItemDisplayStyle.Image

            tbtn메모관리.DisplayStyle = ToolStripItemDisplayStyle.Image

            Tbtn휴지통.DisplayStyle = ToolStripItemDisplayStyle.Image

            Mnu선택보기.DisplayStyle = ToolStripItemDisplayStyle.Image

            tbtn트레이.DisplayStyle = ToolStripItemDisplayStyle.Image

        End If

    End Sub

    Private Sub TsTxtFilter_TextChanged(sender As Object, e As EventArgs) Handles TsTxtFilter.TextChanged

        ' Extra keystrokes while a refresh is pending are ignored here. The refresh that follows
        ' reads the box's text at that moment, so no edit is lost.
        If FilterTextChange_Plag Then
            Return
        Else
            FilterTextChange_Plag = True
            TmrTxtFilterChangeDelay.Start()

        End If

    End Sub

    Private Sub TmrTxtFilterChangeDelay_Tick(sender As Object, e As EventArgs) Handles TmrTxtFilterChangeDelay.Tick

        FilterTextChange_Plag = False
        ' Stopping the timer before refreshing means each pending change produces one refresh.
        ' Clearing the flag first lets the next edit schedule a new one.
        TmrTxtFilterChangeDelay.Stop()
        FilterTextChange()

    End Sub

    ''' <summary>
    ''' Colours the box yellow while it holds non-blank text, so an active filter stays visible. It
    ''' then asks the active MDI child to reload its data.
    ''' </summary>
    Public Sub FilterTextChange()


        If Trim(TsTxtFilter.Text) = "" Then
            TsTxtFilter.BackColor = System.Drawing.Color.White
        Else
            TsTxtFilter.BackColor = System.Drawing.Color.Yellow
        End If

        Try

            Dim chF = ActiveMdiChild
            ' With no MDI child open, only the colour changes. A child whose Name matches none of
            ' the three forms is left as it is.
            If chF Is Nothing Then Return

            If chF.Name = "FrmDaily" Then

                ' These calls go to the forms' default instances (FrmDaily, FrmMonthly,
                ' FrmWeekly), not to chF itself.
                FrmDaily.Sub일별자료조회()

            ElseIf chF.Name = "FrmMonthly" Then

                FrmMonthly.MonthAck()

            ElseIf chF.Name = "FrmWeekly" Then

                FrmWeekly.MonthAck()

            End If

            Return

        Catch ex As Exception

            MsgBox(ex.Message, vbExclamation, Me.Text)

        End Try

    End Sub

    Private Sub TsTxtFilter_Click(sender As Object, e As EventArgs) Handles TsTxtFilter.Click

        ' Selecting all on click lets a new filter replace the old one simply by typing.
        TsTxtFilter.SelectAll()

    End Sub

    ''' <summary>
    ''' Clearing the text on any top-level menu click raises TextChanged. That removes the filter
    ''' through the usual delayed refresh, and the other four menu handlers below do the same.
    ''' </summary>
    Private Sub FileMenu_Click(sender As Object, e As EventArgs) Handles FileMenu.Click

        TsTxtFilter.Text = ""

    End Sub

    Private Sub EditMenu_Click(sender As Object, e As EventArgs) Handles EditMenu.Click

        TsTxtFilter.Text = ""

    End Sub

    Private Sub ViewMenu_Click(sender As Object, e As EventArgs) Handles ViewMenu.Click

        TsTxtFilter.Text = ""

    End Sub

    Private Sub ToolsMenu_Click(sender As Object, e As EventArgs) Handles ToolsMenu.Click

        TsTxtFilter.Text = ""

    End Sub

    Private Sub HelpMenu_Click(sender As Object, e As EventArgs) Handles HelpMenu.Click

        TsTxtFilter.Text = ""

    End Sub

    ''' <summary>
    ''' Runs only after the main load has finished and while network refresh is switched on. It
    ''' compares the save timestamp in T_Option with the last one recorded in the INI file.
    ''' </summary>
    Private Sub TmrDataLookup_Tick(sender As Object, e As EventArgs) Handles TmrDataLookup.Tick

        If Main_Load = False Then Exit Sub

        If bnl네트워크자료갱신여부 = False Then Exit Sub

        Dim rs As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_네트워크자료저장날짜시간 from T_Option")
        If rs.Read Then

            ' The comparison is between strings, so timestamps order correctly only while both
            ' keep the fixed-width digit layout of the default value. When the INI file has no
            ' entry, that default is used.
            If Trim(rs("f_네트워크자료저장날짜시간")) > ReadIni(IniFileName, "fsched", "NetworkSaveDateHour", "20200101130101") Then
                DataReflash()
                ' Recording the new timestamp after reloading keeps the same save from triggering
                ' another reload on the next tick.
                WriteIni(IniFileName, "fsched", "NetworkSaveDateHour", Trim(rs("f_네트워크자료저장날짜시간")))
            End If

        End If

        rs.Close()

    End Sub

    ''' <summary>
    ''' Permanently deletes every row whose deleted flag is not '0', together with related rows. The
    ''' related rows go first because they are found through the ids or link values of rows that are
    ''' about to be deleted.
    ''' </summary>
    Private Sub Menu휴지통비우기_Click(sender As Object, e As EventArgs) Handles Menu휴지통비우기.Click

        Dim rs As OleDb.OleDbDataReader
        Dim sql, id As String
        Dim n일정코드, n추진코드 As String

        ' Initialised so that the link codes are empty strings, not Nothing, before any row is
        ' read.
        n일정코드 = ""
        n추진코드 = ""

        Try

            If MsgBox("휴지통에 있는 모든 항목을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?", vbQuestion + vbYesNo, "삭제") = vbNo Then Exit Sub
            Cursor = Cursors.WaitCursor

            '/// 관련자료 삭제
            rs = db.ExecuteReader("Select f_id from T_Task where f_삭제여부 <> '0'")
            ' For each deleted task, its alarms, its links of kind '일정' and its contact rows are
            ' removed before T_Task itself.
            While rs.Read
                id = rs!f_id
                sql = "delete from T_Halalarm where str(f_일정코드) = '" & Str(id) & "'"
                db.ExecuteNonQuery(sql)
                sql = "delete from T_Link where str(f_코드) = '" & Str(id) & "' and f_구분 = '일정'"
                db.ExecuteNonQuery(sql)
                sql = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(id) & "' and f_구분 = '일정'"
                db.ExecuteNonQuery(sql)
            End While
            rs.Close()
            sql = "delete from T_Task where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)

            rs = db.ExecuteReader("Select f_id from T_TodoTask where f_삭제여부 <> '0'")
            ' Deleted to-do tasks have only their links of kind '추진' removed before the tasks
            ' themselves go.
            While rs.Read
                id = rs!f_id
                sql = "delete from T_Link where str(f_코드) = '" & Str(id) & "' and f_구분 = '추진'"
                db.ExecuteNonQuery(sql)
            End While
            rs.Close()
            sql = "delete from T_Todotask where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)

            ' Deleted day and month memos have no related rows removed here.
            sql = "delete from T_Daymemo where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)
            sql = "delete from T_Monthmemo where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)

            rs = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where f_삭제여부 <> '0'")
            ' Holidays sharing a deleted address's link codes are removed. A blank code is
            ' skipped, because matching on '' would also delete every holiday whose link is empty.
            While rs.Read
                n일정코드 = Trim(rs!f_특기연결1)
                n추진코드 = Trim(rs!f_특기연결2)
                If n일정코드 <> "" Then
                    sql = "delete from T_Holiday where f_특기연결1 = '" & Replace(n일정코드, "'", "''") & "'"
                    db.ExecuteNonQuery(sql)
                End If
                If n추진코드 <> "" Then
                    sql = "delete from T_Holiday where f_특기연결2 = '" & Replace(n추진코드, "'", "''") & "'"
                    db.ExecuteNonQuery(sql)
                End If
            End While
            rs.Close()
            sql = "delete from T_Juso where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)
            sql = "delete from T_Holiday where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)
            sql = "delete from T_Memo where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(sql)

            ' CompactRepair and Save_DateHourUpdate run only after all the deletes have succeeded.
            ' An exception jumps past both to the message box.
            CompactRepair()
            Save_DateHourUpdate()

            MsgBox("휴지통 비우기 완료!", MsgBoxStyle.OkOnly, "휴지통비우기")

        Catch ex As Exception

            MsgBox(ex.Message, vbExclamation, Me.Text)

        Finally

            ' Restores the cursor on success, on error and also after the early Exit when the user
            ' declines.
            Cursor = Cursors.Default

        End Try

    End Sub


End Class
