' Imports data from a pair of older-version scheduler Access files into the program's current
' database through OleDb, all from the btn변환 click handler. The handler checks both paths and asks
' the user to confirm. For the 2.7 choice it hands off to Tran270; otherwise it copies the live
' database and each legacy file into working copies in the application folder, so the live file is
' replaced only after every table has been written. The first legacy file feeds T_Option, T_Alarm,
' T_Categori, T_Daymemo, T_Monmemo, T_Task, T_TodoTask and T_Holiday. The second file is opened
' over the same working path once the first is closed, and feeds T_Group, T_Juso, T_Memochul and
' T_Memo. Category, group and memo-folder codes are renumbered from counters kept in the current
' database, and the new codes are written back into the legacy working copy before the tables that
' depend on them are read.
Imports System.Data.OleDb

Partial Public Class frmFileTran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every exit after the live database is closed must restore the cursor and call DbOpen when
    ''' Db_Open_Plag is False. Each early-return branch below repeats those steps, and both Catch
    ''' blocks do the same, so a new exit path has to add them too.
    ''' </summary>
    Private Sub btn변환_Click(sender As System.Object, e As System.EventArgs) Handles btn변환.Click

        Try
            ' Both path boxes are trimmed before the empty test and again when used, so a path
            ' made only of spaces counts as missing.
            If Trim(txtFileName.Text) = "" Then
                MsgBox("schedule.mdb 파일이 선택되지 않았습니다. 우측 찾기 버턴을 클릭해 파일을 선택하세요.")
                Exit Sub
            End If

            If Trim(txtFileName2.Text) = "" Then
                MsgBox("schedmem.mdb 파일이 선택되지 않았습니다. 우측 찾기 버턴을 클릭해 파일을 선택하세요.")
                Exit Sub
            End If

            ' Existence is checked before any file is touched, so a missing file stops the handler
            ' here with nothing closed or copied and no cleanup needed.
            If My.Computer.FileSystem.FileExists(Trim(txtFileName.Text)) = False Then
                MsgBox("첫번째 선택한 schedule.mdb 파일이 존재하지 않습니다.")
                Exit Sub
            End If

            If My.Computer.FileSystem.FileExists(Trim(txtFileName2.Text)) = False Then
                MsgBox("두번째 선택한 schedmem.mdb 파일이 존재하지 않습니다.")
                Exit Sub
            End If

            Dim strVersion As String = ""

            ' The 2.7 choice is handled wholly by Tran270 and the handler returns right after it;
            ' everything below this block serves the 2.82 import. Answering No returns before any
            ' file is touched.
            If rbtn27.Checked = True Then
                strVersion = "2.7"

                If MsgBox("선택한 이전버전 프리스케줄러 v" & strVersion & " 자료파일 1 : " & txtFileName.Text & vbCrLf & _
                          "선택한 이전버전 프리스케줄러 v" & strVersion & " 자료파일 2 : " & txtFileName2.Text & vbCrLf & vbCrLf & _
                          "위의 파일에 있는 자료를 프리스케줄러 v3.0 자료파일로 가져옵니다." & vbCrLf & vbCrLf & vbCrLf & _
                          "자료파일을 가져오시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "확인") = MsgBoxResult.No Then

                    Exit Sub

                End If

                ' Tran270 does the whole 2.7 conversion; this handler adds no cleanup or refresh
                ' of its own after it returns.
                Tran270()

                Exit Sub

            End If

            ' The 2.82 choice asks the same question with its own version number, and a No answer
            ' returns before the live database is closed.
            If rbtn282.Checked = True Then
                strVersion = "2.82"

                If MsgBox("선택한 이전버전 프리스케줄러 v" & strVersion & " 자료파일 1 : " & txtFileName.Text & vbCrLf & _
                          "선택한 이전버전 프리스케줄러 v" & strVersion & " 자료파일 2 : " & txtFileName2.Text & vbCrLf & vbCrLf & _
                          "위의 파일에 있는 자료를 프리스케줄러 v3.0 자료파일로 가져옵니다." & vbCrLf & vbCrLf & vbCrLf & _
                          "자료파일을 가져오시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "확인") = MsgBoxResult.No Then

                    Exit Sub

                End If

            End If

            ' The wait cursor set here is put back to Cursors.Default on every later exit,
            ' including both Catch blocks.
            Me.Cursor = Cursors.WaitCursor

            ' These scratch strings are shared by every table loop below, and each loop gives them
            ' its own meaning. A value left over from an earlier loop stays until it is
            ' reassigned, so any loop that writes a slot must set it first.
            Dim txt번호 As String = ""
            Dim txt문자 As String = ""
            Dim txt문자2 As String = ""
            Dim txt문자3 As String = ""
            Dim txt문자4 As String = ""
            Dim txt문자5 As String = ""
            Dim txt문자6 As String = ""
            Dim txt문자7 As String = ""
            Dim txt문자8 As String = ""
            Dim txt문자9 As String = ""
            Dim txt문자10 As String = ""
            Dim txt문자11 As String = ""
            Dim txt문자12 As String = ""
            Dim txt문자13 As String = ""
            Dim txt문자14 As String = ""
            Dim txt문자15 As String = ""
            Dim txt문자16 As String = ""
            Dim txt문자17 As String = ""
            Dim txt문자18 As String = ""
            Dim txt문자19 As String = ""
            Dim txt문자20 As String = ""
            Dim txt문자21 As String = ""
            Dim txt문자22 As String = ""
            Dim txt문자23 As String = ""
            Dim txt문자24 As String = ""
            Dim txt문자25 As String = ""
            Dim txt문자26 As String = ""
            Dim txt문자27 As String = ""

            ' The program's own connection is closed before its file is copied, so the working
            ' copy is taken while that connection is not open. Every exit path below reopens it
            ' through DbOpen when Db_Open_Plag is False.
            If Db_Open_Plag = True Then
                DbClose()
            End If

            ' DbFile_Path is read here for the copy into the working file and read again at the
            ' end for the copy back.
            Dim DbFilePath As String = DbFile_Path

            ' All writes in this handler go to this working copy of the current database, which is
            ' overwritten if it already exists. It replaces DbFile_Path only at the end, after
            ' every table has been imported.
            Dim strDesPath As String = My.Application.Info.DirectoryPath & "\zfs30909.mdb"

            System.IO.File.Copy(DbFilePath, strDesPath, True)

            Dim strNumStr As String
            Dim rsoptiontman As OleDbDataReader

            ' Jet 4.0 connection to the working copy of the current database; Mode Share Deny None
            ' asks the provider not to lock other connections out of the file.
            Dim strConstr3090 As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs30909.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"
            Dim scndb3090 As New Clscdb(strConstr3090)

            Dim strSchedpass As String = Trim(txtFileName.Text)

            ' The legacy file is copied to its own working path, so the file the user picked is
            ' never opened. All renumbering updates below run against this copy and leave the
            ' original unchanged.
            strDesPath = My.Application.Info.DirectoryPath & "\zfs90909.mdb"

            System.IO.File.Copy(strSchedpass, strDesPath, True)

            ' strContinue tracks whether scndb holds an open connection. The inner Catch closes
            ' scndb only when it is True, so it is set right after each New Clscdb and cleared
            ' after each Close.
            Dim scndb As Clscdb = Nothing
            Dim strContinue As Boolean = False
            Dim rsoption As OleDbDataReader = Nothing

            Try

                ' Both legacy files are opened through this same connection string, because each
                ' one is copied to zfs90909.mdb in turn.
                Dim strConstr As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=LEGACY_DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

                scndb = New Clscdb(strConstr)
                strContinue = True

                Dim strTran비밀번호 As String
                ' desPsw is used only when the legacy option row has a non-empty db비밀번호.
                Dim desPsw As New Protects.DesPr("DES_KEY_PLACEHOLDER")

                ' Each T_Option row has its version stamp in db수정일자 checked before anything from
                ' that row is written, so a file of the wrong version aborts before its options
                ' are imported.
                rsoption = scndb.ExecuteReader("Select * from T_Option")
                While rsoption.Read

                    ' Only a stamp equal to the one tested here goes straight on. Other stamps
                    ' fall into three cases. A value numerically between the two cutoffs means the
                    ' file has not yet been upgraded. A value equal to the lower cutoff means a
                    ' 2.7 file. A value below it, compared as trimmed strings, means an older
                    ' file. Each case shows its message and aborts. A stamp above the upper cutoff
                    ' matches none of the branches, and the import continues.
                    If Trim(rsoption.Item("db수정일자")) <> "20070325" Then

                        If Val(rsoption.Item("db수정일자")) < 20070325 And Val(rsoption.Item("db수정일자")) > 20060801 Then

                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 아직 2.82로 업그레이드 되지 않았습니다." & vbCrLf & vbCrLf & _
                                       "2.82버전을 홈페이지에서 다운로드 받아 설치한 후 가져오고자 하는 파일을 2.82버전이 설치된 폴더에 덮어쓰고 2.82를 실행시키면 자동으로 업그레이드 됩니다." & vbCrLf & vbCrLf & _
                                       "그 후에 다시 [이전버전 자료가져오기]를 실행하십시오.")

                            ' Each abort closes the reader and the legacy connection, clears
                            ' strContinue, restores the cursor and reopens the live database. The
                            ' working copy of the current database is left as it is and is never
                            ' copied back.
                            rsoption.Close()
                            scndb.Close()
                            strContinue = False
                            Me.Cursor = Cursors.Default
                            If Db_Open_Plag = False Then
                                DbOpen()
                            End If

                            Exit Sub

                        ElseIf Trim(rsoption.Item("db수정일자")) = "20060801" Then

                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 2.7버전의 파일입니다." & vbCrLf & vbCrLf & _
                                    "[프리스케줄러 v2.7 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하세요.")

                            rsoption.Close()
                            scndb.Close()
                            strContinue = False
                            Me.Cursor = Cursors.Default
                            If Db_Open_Plag = False Then
                                DbOpen()
                            End If

                            Exit Sub

                        ElseIf Trim(rsoption.Item("db수정일자")) < "20060801" Then

                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 v2.7 하위버전입니다." & vbCrLf & vbCrLf & _
                                        "2.7버전을 홈페이지에서 다운로드 받아 설치한 후 이 파일을 2.7버전이 설치된 폴더에 덮어쓰고 2.7을 실행시키면 자동으로 업그레이드 됩니다." & vbCrLf & vbCrLf & _
                                        "그 후에 다시 [이전버전 자료가져오기]를 실행해 [프리스케줄러 v2.7 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하십시오.")

                            rsoption.Close()
                            scndb.Close()
                            strContinue = False
                            Me.Cursor = Cursors.Default
                            If Db_Open_Plag = False Then
                                DbOpen()
                            End If
                            Exit Sub

                        End If

                    End If

                    strTran비밀번호 = ""

                    ' A null or blank db비밀번호 leaves strTran비밀번호 empty, skips the login prompt, and
                    ' later writes an empty f_비번.
                    If IsDBNull(rsoption.Item("db비밀번호")) Then
                        strTran비밀번호 = ""
                    Else
                        strTran비밀번호 = Trim(rsoption.Item("db비밀번호"))
                    End If

                    If Trim(strTran비밀번호) <> "" Then

                        ' The stored value is passed through desPsw.ProtectSt with a second key.
                        ' The result is both handed to frmLogin and later written to f_비번.
                        strTran비밀번호 = desPsw.ProtectSt(Trim(rsoption.Item("db비밀번호")), "PASSWORD_KEY_PLACEHOLDER")

                        ' blnPass_Plag is shared state. It is cleared here, and the import
                        ' continues only if the modal frmLogin dialog sets it back to True;
                        ' otherwise the same abort steps as the version checks run.
                        blnPass_Plag = False

                        frmLogin.ShowDialog(Me, strTran비밀번호, "tray")

                        If blnPass_Plag = False Then
                            rsoption.Close()
                            scndb.Close()
                            strContinue = False
                            Me.Cursor = Cursors.Default
                            If Db_Open_Plag = False Then
                                DbOpen()
                            End If
                            Exit Sub
                        End If

                    End If

                    ' Calling DoEvents after each change to the progress label lets the form
                    ' repaint during the long synchronous import. It also lets other queued UI
                    ' events run while the import is still going.
                    Lbl진행.Text = "잠시 기다려주세요....    옵션작업중..."
                    System.Windows.Forms.Application.DoEvents()

                    ' f_비번 receives the value produced above, not the raw legacy column; a file
                    ' without a password writes an empty string.
                    txt번호 = strTran비밀번호
                    txt문자 = Trim(rsoption.Item("db대기상태"))

                    ' The UPDATE has no WHERE clause, so every row of T_Option in the working copy
                    ' gets the same two values. Single quotes are doubled so that text containing
                    ' an apostrophe stays one SQL literal.
                    strNumStr = "Update T_Option set f_비번 = '" & Replace(txt번호, "'", "''") & "',f_트레이종료 = '" & txt문자.Replace("'", "''") & "'"
                    scndb3090.ExecuteNonQuery(strNumStr)

                End While

                rsoption.Close()

                ' Rows are ordered by the numeric value of db순서, so the check below can stop at
                ' the first row above 33, which skips every later row.
                rsoption = scndb.ExecuteReader("Select * from T_Alarm order by val(db순서)")
                While rsoption.Read

                    If Val(rsoption.Item("db순서")) > 33 Then
                        Exit While
                    End If

                    ' The legacy order number is shifted up by one to find the T_Mailalarm row to
                    ' overwrite. For example, db순서 4 gives Val 4, plus one is 5, Str gives " 5"
                    ' and Trim gives "5". A null order gives an empty f_순서 key.
                    txt번호 = IIf(IsDBNull(rsoption.Item("db순서")), "", Trim(Str(Val(rsoption.Item("db순서")) + 1)))

                    ' db사용 and each weekday flag map null or blank to "0", so these columns never
                    ' receive an empty value.
                    If IsDBNull(rsoption.Item("db사용")) Then
                        txt문자 = "0"
                    Else
                        txt문자 = IIf(Trim(rsoption.Item("db사용")) = "", "0", Trim(rsoption.Item("db사용")))
                    End If

                    ' db설명 becomes the alarm's f_내용 and is also shown in the progress label.
                    txt문자2 = IIf(IsDBNull(rsoption.Item("db설명")), "", Trim(rsoption.Item("db설명")))

                    Lbl진행.Text = "잠시 기다려주세요....    매일의 알람 작업중 : " & txt문자2
                    System.Windows.Forms.Application.DoEvents()

                    If IsDBNull(rsoption.Item("db일요일")) Then
                        txt문자3 = "0"
                    Else
                        txt문자3 = IIf(Trim(rsoption.Item("db일요일")) = "", "0", Trim(rsoption.Item("db일요일")))
                    End If

                    If IsDBNull(rsoption.Item("db월요일")) Then
                        txt문자4 = "0"
                    Else
                        txt문자4 = IIf(Trim(rsoption.Item("db월요일")) = "", "0", Trim(rsoption.Item("db월요일")))
                    End If

                    If IsDBNull(rsoption.Item("db화요일")) Then
                        txt문자5 = "0"
                    Else
                        txt문자5 = IIf(Trim(rsoption.Item("db화요일")) = "", "0", Trim(rsoption.Item("db화요일")))
                    End If

                    If IsDBNull(rsoption.Item("db수요일")) Then
                        txt문자6 = "0"
                    Else
                        txt문자6 = IIf(Trim(rsoption.Item("db수요일")) = "", "0", Trim(rsoption.Item("db수요일")))
                    End If

                    If IsDBNull(rsoption.Item("db목요일")) Then
                        txt문자7 = "0"
                    Else
                        txt문자7 = IIf(Trim(rsoption.Item("db목요일")) = "", "0", Trim(rsoption.Item("db목요일")))
                    End If

                    If IsDBNull(rsoption.Item("db금요일")) Then
                        txt문자8 = "0"
                    Else
                        txt문자8 = IIf(Trim(rsoption.Item("db금요일")) = "", "0", Trim(rsoption.Item("db금요일")))
                    End If

                    If IsDBNull(rsoption.Item("db토요일")) Then
                        txt문자9 = "0"
                    Else
                        txt문자9 = IIf(Trim(rsoption.Item("db토요일")) = "", "0", Trim(rsoption.Item("db토요일")))
                    End If

                    ' Every imported alarm gets the fixed sound 기본소리. Any null time slot becomes
                    ' the literal 00000n, and non-null times are copied as stored after Trim.
                    txt문자10 = "기본소리"
                    txt문자11 = If(IsDBNull(rsoption.Item("db시분초")), "00000n", Trim(rsoption.Item("db시분초")))
                    txt문자12 = If(IsDBNull(rsoption.Item("db시분초2")), "00000n", Trim(rsoption.Item("db시분초2")))
                    txt문자13 = If(IsDBNull(rsoption.Item("db시분초3")), "00000n", Trim(rsoption.Item("db시분초3")))
                    txt문자14 = If(IsDBNull(rsoption.Item("db시분초4")), "00000n", Trim(rsoption.Item("db시분초4")))
                    txt문자15 = If(IsDBNull(rsoption.Item("db시분초5")), "00000n", Trim(rsoption.Item("db시분초5")))

                    strNumStr = "Update T_Mailalarm set f_사용 = '" & txt문자.Replace("'", "''") & "'," & _
                                                    "f_내용 = '" & txt문자2.Replace("'", "''") & "'," & _
                                                    "f_일 = '" & txt문자3.Replace("'", "''") & "'," & _
                                                    "f_월 = '" & txt문자4.Replace("'", "''") & "'," & _
                                                    "f_화 = '" & txt문자5.Replace("'", "''") & "'," & _
                                                    "f_수 = '" & txt문자6.Replace("'", "''") & "'," & _
                                                    "f_목 = '" & txt문자7.Replace("'", "''") & "'," & _
                                                    "f_금 = '" & txt문자8.Replace("'", "''") & "'," & _
                                                    "f_토 = '" & txt문자9.Replace("'", "''") & "'," & _
                                                    "f_소리 = '" & txt문자10 & "'," & _
                                                    "f_시분초1 = '" & txt문자11.Replace("'", "''") & "'," & _
                                                    "f_시분초2 = '" & txt문자12.Replace("'", "''") & "'," & _
                                                    "f_시분초3 = '" & txt문자13.Replace("'", "''") & "'," & _
                                                    "f_시분초4 = '" & txt문자14.Replace("'", "''") & "'," & _
                                                    "f_시분초5 = '" & txt문자15.Replace("'", "''") & "'" & _
                                                                "where f_순서 = '" & txt번호 & "'"

                    ' Alarms are only updated, never inserted, so an alarm whose f_순서 has no row
                    ' in the current database changes nothing, and the table's row count stays the
                    ' same.
                    scndb3090.ExecuteNonQuery(strNumStr)

                End While

                rsoption.Close()

                Dim rsoptiontman1 As OleDbDataReader
                Dim txt카테고리1 As String = ""
                Dim txt카테고리2 As String = ""

                ' Before any new category is made, the counter f_카테고리증가값 is raised to at least
                ' 200, compared as a number. A stored 57 gives 58, which is below 200, so the
                ' column is set to 200 and the first category created below becomes t201. A stored
                ' 199 gives 200, which is not below 200, so it is left alone.
                rsoptiontman1 = scndb3090.ExecuteReader("Select f_카테고리증가값 from T_Option")
                If rsoptiontman1.Read Then

                    txt카테고리1 = Trim(Str(Val(rsoptiontman1.Item("f_카테고리증가값")) + 1))

                    If txt카테고리1 < 200 Then

                        strNumStr = "Update T_Option set f_카테고리증가값 = '200'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                    End If

                End If

                rsoptiontman1.Close()

                ' Each legacy category is matched by name against the existing 특기 categories of
                ' the current database. Ordering by dbCode hands out the new codes in legacy code
                ' order.
                rsoption = scndb.ExecuteReader("Select * from T_Categori order by dbCode")

                Dim txt카테고리 As String

                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("db소속")), "", Trim(rsoption.Item("db소속")))
                    ' dbCode is lowercased here and uppercased again in the WHERE clauses below
                    ' that match the legacy T_Holiday.db종류. A null dbCode falls back to t1.
                    txt문자 = IIf(IsDBNull(rsoption.Item("dbCode")), "t1", Trim(rsoption.Item("dbCode")))

                    txt문자 = LCase(txt문자)

                    txt문자2 = IIf(IsDBNull(rsoption.Item("db이름")), "", Trim(rsoption.Item("db이름")))
                    txt문자3 = "1"

                    Lbl진행.Text = "잠시 기다려주세요....    카테고리 작업중 : " & txt문자2
                    Application.DoEvents()

                    ' txt카테고리 holds the matched category's old code and is reset on each row, so a
                    ' non-match never carries a code from a previous row.
                    txt카테고리 = ""

                    ' When the name matches, the existing category in the current database gets a
                    ' fresh code from the counter. The current database's own T_Holiday rows are
                    ' then moved from the old code to the new one, so existing and imported
                    ' holidays end up under one category.
                    rsoptiontman = scndb3090.ExecuteReader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" & txt문자2.Replace("'", "''") & "'")

                    If rsoptiontman.Read Then

                        txt카테고리 = Trim(rsoptiontman.Item("f_코드"))

                        ' The counter is read, incremented in memory and written back for each
                        ' category, so consecutive categories get consecutive codes. A stored 200
                        ' yields t201 and the counter becomes 201; the next category gets t202.
                        rsoptiontman1 = scndb3090.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If rsoptiontman1.Read Then

                            txt카테고리1 = Trim(Str(Val(rsoptiontman1.Item("f_카테고리증가값")) + 1))
                            txt카테고리2 = "t" & txt카테고리1

                        End If
                        rsoptiontman1.Close()

                        ' Str converts the string counter through a number and Trim drops the
                        ' leading space, so 201 is stored as 201.
                        strNumStr = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(txt카테고리1)) & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        strNumStr = "Update T_Categori set f_코드 = '" & txt카테고리2 & "'where f_소속 = '특기' and f_이름 = '" & txt문자2.Replace("'", "''") & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        strNumStr = "Update T_Holiday set f_카테고리 = '" & txt카테고리2 & "'where f_카테고리 = '" & txt카테고리.Replace("'", "''") & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        ' This rewrites the legacy working copy, not the user's file. Its
                        ' T_Holiday.db종류 becomes the bare number, for example 201, and the holiday
                        ' loop later prefixes t to rebuild t201, which matches the category code
                        ' just assigned. This must run before T_Holiday is read below.
                        strNumStr = "Update T_Holiday set db종류 = '" & txt카테고리1 & "'where db종류= '" & UCase(txt문자).Replace("'", "''") & "'"
                        scndb.ExecuteNonQuery(strNumStr)

                    Else

                        ' When no name matches, a new category row is created with the next
                        ' counter value. It follows the same read, increment and write-back
                        ' sequence as the matched branch.
                        rsoptiontman1 = scndb3090.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If rsoptiontman1.Read Then

                            txt카테고리1 = Trim(Str(Val(rsoptiontman1.Item("f_카테고리증가값")) + 1))
                            txt카테고리2 = "t" & txt카테고리1

                        Else

                            ' When T_Option returns no row, the code falls back to t1.
                            txt카테고리2 = "t1"

                        End If
                        rsoptiontman1.Close()

                        strNumStr = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(txt카테고리1)) & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        ' The inserted category keeps its legacy name, takes f_소속 from db소속, and
                        ' is always created with f_필터 1.
                        strNumStr = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)values ('" & txt번호.Replace("'", "''") & "','" & txt카테고리2 & "','" & txt문자2.Replace("'", "''") & "','" & txt문자3 & "')"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        strNumStr = "Update T_Holiday set db종류 = '" & txt카테고리1 & "'where db종류= '" & UCase(txt문자).Replace("'", "''") & "'"
                        scndb.ExecuteNonQuery(strNumStr)

                    End If

                    rsoptiontman.Close()

                End While

                rsoption.Close()

                ' Day memos are upserted by date string: an existing T_Daymemo row with the same
                ' f_년월일 has its memo and entry time overwritten, and otherwise a row is inserted.
                rsoption = scndb.ExecuteReader("Select * from T_Daymemo order by db년월일")
                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("db일메모")), "", Trim(rsoption.Item("db일메모")))
                    txt문자 = IIf(IsDBNull(rsoption.Item("db년월일")), "", Trim(rsoption.Item("db년월일")))
                    ' The entry timestamp is the date followed by 000000, so an eight-character
                    ' date becomes a fourteen-character value whose time part is all zeros.
                    txt문자2 = txt문자 & "000000"

                    Lbl진행.Text = "잠시 기다려주세요....    일메모 작업중 : " & txt문자
                    Application.DoEvents()

                    ' The lookup reader on scndb3090 is closed at the end of each row, before the
                    ' next row opens another one.
                    rsoptiontman = scndb3090.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & txt문자.Replace("'", "''") & "'")

                    If rsoptiontman.Read Then

                        strNumStr = "Update T_Daymemo set f_일메모 = '" & txt번호.Replace("'", "''") & "'," & _
                            "f_입력일시 = '" & txt문자2.Replace("'", "''") & "'where f_년월일 = '" & txt문자.Replace("'", "''") & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                    Else

                        strNumStr = "insert into T_Daymemo (f_년월일,f_일메모,f_입력일시)values ('" & txt문자.Replace("'", "''") & "','" & txt번호.Replace("'", "''") & "','" & txt문자2.Replace("'", "''") & "')"
                        scndb3090.ExecuteNonQuery(strNumStr)

                    End If
                    rsoptiontman.Close()

                End While

                rsoption.Close()

                rsoption = scndb.ExecuteReader("Select * from T_Monmemo order by db년월")
                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("db메모")), "", Trim(rsoption.Item("db메모")))
                    txt문자 = IIf(IsDBNull(rsoption.Item("db년월")), "", Trim(rsoption.Item("db년월")))
                    ' The month key gets 01 and six zeros appended, so a six-character year-month
                    ' becomes a fourteen-character timestamp for the first day of that month with
                    ' a zero time.
                    txt문자2 = txt문자 & "01000000"

                    Lbl진행.Text = "잠시 기다려주세요....    월메모 작업중 : " & txt문자
                    Application.DoEvents()

                    ' Legacy T_Monmemo rows go into T_Monthmemo, upserted by f_년월 in the same way
                    ' as the day memos.
                    rsoptiontman = scndb3090.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & txt문자.Replace("'", "''") & "'")

                    If rsoptiontman.Read Then

                        strNumStr = "Update T_Monthmemo set f_월메모 = '" & txt번호.Replace("'", "''") & "'," & _
                            "f_입력일시 = '" & txt문자2.Replace("'", "''") & "'where f_년월 = '" & txt문자.Replace("'", "''") & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                    Else

                        strNumStr = "insert into T_Monthmemo (f_년월,f_월메모,f_입력일시)values ('" & txt문자.Replace("'", "''") & "','" & txt번호.Replace("'", "''") & "','" & txt문자2.Replace("'", "''") & "')"
                        scndb3090.ExecuteNonQuery(strNumStr)

                    End If
                    rsoptiontman.Close()

                End While

                rsoption.Close()

                ' txt랜덤 is reassigned just before each use, so its initial value never reaches the
                ' database.
                Dim txt랜덤 As Int16 = "1234"

                Dim txt연결문자_소속 As String = ""
                ' txt연결문자_이전 remembers the previous row's db연결문자, and txt연결문자_소속 remembers the
                ' link string generated for it. The starting value 001122 differs from the empty
                ' key, so a first row with an empty key takes the Else branch.
                Dim txt연결문자_이전 As String = "001122"
                Dim txt연결문자 As String = ""
                Dim txt일정코드 As String = ""

                ' Ordering by db연결문자 puts rows that share a link string next to each other, and
                ' the previous-key comparison below depends on that. Equal keys on consecutive
                ' rows reuse one generated link, so tasks linked in the legacy file stay linked.
                rsoption = scndb.ExecuteReader("Select * from T_Task order by db연결문자")
                While rsoption.Read

                    ' Null dates and times fall back to fixed values, and a null body falls back
                    ' to the text 내용없음, so every inserted task has a date, a time and a body.
                    If IsDBNull(rsoption.Item("db년월일")) Then
                        txt문자 = "20080101"
                    Else
                        txt문자 = Trim(rsoption.Item("db년월일"))
                    End If

                    If IsDBNull(rsoption.Item("db시분초")) Then
                        txt문자2 = "000000"
                    Else
                        txt문자2 = Trim(rsoption.Item("db시분초"))
                    End If

                    If IsDBNull(rsoption.Item("db일정내용")) Then
                        txt문자3 = "내용없음"
                    Else
                        txt문자3 = Trim(rsoption.Item("db일정내용"))
                    End If

                    If IsDBNull(rsoption.Item("db연결문자")) Then
                        txt연결문자 = ""
                    Else
                        txt연결문자 = Trim(rsoption.Item("db연결문자"))
                    End If

                    ' Worked example: the 22-character key ABCDEFGHIJKLMNOPQRSTUV, with the random
                    ' number coming out as 37, becomes ABCDEFGHIJKLMN-0037-OPQRSTUV. That is the
                    ' first 14 characters, a four-digit random part, then characters 15 to 22. The
                    ' random part runs from 1 to 9998, and Randomize reseeds from the timer each
                    ' time. An empty key gives an empty link and resets both tracking values.
                    If txt연결문자 = txt연결문자_이전 Then
                        txt문자4 = txt연결문자_소속
                    Else

                        If Trim(txt연결문자) = "" Then
                            txt문자4 = ""
                            txt연결문자_이전 = "001122"
                            txt연결문자_소속 = ""
                        Else
                            txt연결문자_이전 = txt연결문자
                            txt연결문자_소속 = Mid(txt연결문자, 1, 14)
                            Randomize()
                            txt랜덤 = Int((9998 * Rnd()) + 1)
                            txt연결문자_소속 = txt연결문자_소속 & "-" & Format(txt랜덤, "0000")
                            txt문자4 = txt연결문자_소속 & "-" & Mid(txt연결문자, 15, 8)
                            txt연결문자_소속 = txt문자4
                        End If

                    End If

                    ' Null values in these flag and day-count columns become 0, and non-null
                    ' values are copied as stored after Trim.
                    If IsDBNull(rsoption.Item("db완료")) Then
                        txt문자5 = "0"
                    Else
                        txt문자5 = Trim(rsoption.Item("db완료"))
                    End If

                    If IsDBNull(rsoption.Item("db이전예고일")) Then
                        txt문자6 = "0"
                    Else
                        txt문자6 = Trim(rsoption.Item("db이전예고일"))
                    End If

                    If IsDBNull(rsoption.Item("db이후예고일")) Then
                        txt문자7 = "0"
                    Else
                        txt문자7 = Trim(rsoption.Item("db이후예고일"))
                    End If

                    If IsDBNull(rsoption.Item("db항목강조")) Then
                        txt문자8 = "0"
                    Else
                        txt문자8 = Trim(rsoption.Item("db항목강조"))
                    End If

                    If IsDBNull(rsoption.Item("db알람")) Then
                        txt문자9 = "0"
                    Else
                        txt문자9 = Trim(rsoption.Item("db알람"))
                    End If

                    If IsDBNull(rsoption.Item("db링크유무")) Then
                        txt문자10 = "0"
                    Else
                        txt문자10 = Trim(rsoption.Item("db링크유무"))
                    End If

                    ' db일정코드 is the key used to find this task's rows in the legacy T_Link and
                    ' T_HalAlarm tables.
                    If IsDBNull(rsoption.Item("db일정코드")) Then
                        txt일정코드 = ""
                    Else
                        txt일정코드 = Trim(rsoption.Item("db일정코드"))
                    End If

                    Lbl진행.Text = "잠시 기다려주세요....    일정테이블 작업중 " & Microsoft.VisualBasic.Left(txt문자3, 10)
                    Application.DoEvents()

                    ' Columns the legacy table lacks get fixed values: category i0, f_글자색
                    ' -16777216, f_하루종일 0 and f_우선순위 9. f_종료시간 repeats the start time, and f_입력일시
                    ' joins the date and time strings, for example eight characters plus six.
                    strNumStr = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시)" & _
                    "values ('" & txt문자.Replace("'", "''") & "','" & txt문자2.Replace("'", "''") & "','" & txt문자3.Replace("'", "''") & "','i0','" & txt문자4.Replace("'", "''") & "','" & txt문자5.Replace("'", "''") & "','" & txt문자6.Replace("'", "''") & "','" & txt문자7.Replace("'", "''") & "','" & txt문자8.Replace("'", "''") & "','-16777216','" & txt문자9.Replace("'", "''") & "','" & txt문자10.Replace("'", "''") & "','" & txt문자2.Replace("'", "''") & "','0','9','" & txt문자.Replace("'", "''") & txt문자2.Replace("'", "''") & "')"
                    scndb3090.ExecuteNonQuery(strNumStr)

                    ' Links and the alarm are attached to the new row by its id. max(f_id) is read
                    ' straight after the insert, so no other insert into T_Task may happen in
                    ' between. Str then Trim turns 42 into " 42" and then "42".
                    If txt문자9 = "1" Or txt문자10 = "1" Then

                        strNumStr = "select max(f_id) from T_Task"

                        Dim txt최대번호 As String = Trim(Str(CInt(scndb3090.ExecuteScalar(strNumStr))))

                        If txt문자10 = "1" Then
                            ' The legacy T_Link row is found through db일정코드, and only its first
                            ' row is used. Each of up to three non-empty links becomes its own
                            ' T_Link row, with f_순서 1 to 3 and f_구분 일정. txt문자10 is tested before
                            ' it is reused to hold the link text.
                            rsoptiontman = scndb.ExecuteReader("Select * from T_Link where db일정코드 = '" & txt일정코드.Replace("'", "''") & "'")

                            If rsoptiontman.Read Then

                                txt문자10 = IIf(IsDBNull(rsoptiontman.Item("db링크1")), "", Trim(rsoptiontman.Item("db링크1")))

                                If txt문자10 <> "" Then

                                    strNumStr = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & txt문자10.Replace("'", "''") & "','" & txt최대번호 & "','1','일정')"
                                    scndb3090.ExecuteNonQuery(strNumStr)

                                End If

                                txt문자11 = IIf(IsDBNull(rsoptiontman.Item("db링크2")), "", Trim(rsoptiontman.Item("db링크2")))

                                If txt문자11 <> "" Then

                                    strNumStr = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & txt문자11.Replace("'", "''") & "','" & txt최대번호 & "','2','일정')"
                                    scndb3090.ExecuteNonQuery(strNumStr)

                                End If

                                txt문자12 = IIf(IsDBNull(rsoptiontman.Item("db링크3")), "", Trim(rsoptiontman.Item("db링크3")))

                                If txt문자12 <> "" Then

                                    strNumStr = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & txt문자12.Replace("'", "''") & "','" & txt최대번호 & "','3','일정')"
                                    scndb3090.ExecuteNonQuery(strNumStr)

                                End If

                            End If

                            rsoptiontman.Close()

                        End If

                        If Trim(txt문자9) = "1" Then

                            ' Only the first alarm slot of the legacy T_HalAlarm row, db알람시간1 with
                            ' db알람몇분전1, is copied, with the fixed sound 기본소리. An empty first time
                            ' adds no alarm.
                            rsoptiontman = scndb.ExecuteReader("Select * from T_HalAlarm where db일정코드 = '" & txt일정코드.Replace("'", "''") & "'")

                            If rsoptiontman.Read Then

                                txt문자12 = IIf(IsDBNull(rsoptiontman.Item("db알람시간1")), "", Trim(rsoptiontman.Item("db알람시간1")))

                                If txt문자12 <> "" Then

                                    txt문자13 = IIf(IsDBNull(rsoptiontman.Item("db알람몇분전1")), "", Trim(rsoptiontman.Item("db알람몇분전1")))
                                    txt문자14 = "기본소리"

                                    strNumStr = "insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('" & txt최대번호 & "','" & txt문자12.Replace("'", "''") & "','" & txt문자13.Replace("'", "''") & "','" & txt문자14 & "')"
                                    scndb3090.ExecuteNonQuery(strNumStr)

                                End If

                            End If

                            rsoptiontman.Close()

                        End If

                    End If

                End While

                rsoption.Close()

                ' For to-do rows, a completed row (db완료 1) gets its completion time from the
                ' current clock and status 100; other rows get an empty completion time and status
                ' 0. Every row gets category i0, priority 9 and empty start and due times.
                rsoption = scndb.ExecuteReader("Select * from T_TodoTask")
                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("db내용")), "", Trim(rsoption.Item("db내용")))
                    txt문자 = IIf(IsDBNull(rsoption.Item("db완료")), "0", Trim(rsoption.Item("db완료")))
                    txt문자2 = IIf(IsDBNull(rsoption.Item("db항목강조")), "0", Trim(rsoption.Item("db항목강조")))

                    txt문자3 = IIf(IsDBNull(rsoption.Item("db링크")), "", Trim(rsoption.Item("db링크")))
                    txt문자4 = IIf(IsDBNull(rsoption.Item("db링크2")), "", Trim(rsoption.Item("db링크2")))
                    txt문자5 = IIf(IsDBNull(rsoption.Item("db링크3")), "", Trim(rsoption.Item("db링크3")))

                    If txt문자 = "1" Then

                        txt문자6 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.Date.Hour, "00") & Format(Now.Date.Minute, "00") & Format(Now.Date.Second, "00")
                        txt문자7 = "100"

                    Else

                        txt문자6 = ""
                        txt문자7 = "0"

                    End If

                    txt문자8 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.Date.Hour, "00") & Format(Now.Date.Minute, "00") & Format(Now.Date.Second, "00")

                    ' f_링크유무 is derived, not copied: it is 1 when any of the three link columns is
                    ' non-empty. For example, a row with only db링크2 set gives 1 and one T_Link row
                    ' with f_순서 2 and f_구분 추진.
                    If txt문자3 = "" And txt문자4 = "" And txt문자5 = "" Then
                        txt문자9 = "0"
                    Else
                        txt문자9 = "1"
                    End If

                    Lbl진행.Text = "잠시 기다려주세요....    추진사항 테이블 작업중 : " & Microsoft.VisualBasic.Left(txt번호, 10)
                    Application.DoEvents()

                    strNumStr = "insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시,f_글자굵게,f_글자색,f_우선순위,f_상태,f_완료,f_링크유무)" & _
                           "values ('" & txt번호.Replace("'", "''") & "','i0','','','" & txt문자6 & "','" & txt문자8 & "','" & txt문자2.Replace("'", "''") & "','-16777216','9','" & txt문자7 & "','" & txt문자.Replace("'", "''") & "','" & txt문자9 & "')"

                    scndb3090.ExecuteNonQuery(strNumStr)

                    If txt문자9 = "1" Then

                        ' As for tasks, the new id comes from max(f_id) read right after the
                        ' insert.
                        strNumStr = "select max(f_id) from T_TodoTask"
                        Dim txt최대번호 As String = Trim(Str(CInt(scndb3090.ExecuteScalar(strNumStr))))

                        If txt문자3 <> "" Then
                            strNumStr = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & txt문자3.Replace("'", "''") & "','" & txt최대번호 & "','1','추진')"
                            scndb3090.ExecuteNonQuery(strNumStr)
                        End If

                        If txt문자4 <> "" Then
                            strNumStr = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & txt문자4.Replace("'", "''") & "','" & txt최대번호 & "','2','추진')"
                            scndb3090.ExecuteNonQuery(strNumStr)
                        End If

                        If txt문자5 <> "" Then
                            strNumStr = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & txt문자5.Replace("'", "''") & "','" & txt최대번호 & "','3','추진')"
                            scndb3090.ExecuteNonQuery(strNumStr)
                        End If

                    End If

                End While

                rsoption.Close()

                rsoption = scndb.ExecuteReader("Select * from T_Holiday order by db년월일")
                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("db년월일")), "", Trim(rsoption.Item("db년월일")))
                    txt문자 = "000000"
                    txt문자2 = IIf(IsDBNull(rsoption.Item("db기념일제목")), "", Trim(rsoption.Item("db기념일제목")))

                    Try

                        ' The count query is only a probe and its result is discarded. If running
                        ' it with the title throws, the title loses its last character once and is
                        ' imported that way; a title that passes the probe is kept unchanged.
                        strNumStr = "Select count(id) from T_Holiday where db기념일제목 = '" & txt문자2.Replace("'", "''") & "'"
                        Dim txt개수 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자2 = Microsoft.VisualBasic.Left(txt문자2, Len(txt문자2) - 1)
                    End Try

                    ' The remaining holiday fields are copied as trimmed text, with null becoming
                    ' empty and no other conversion.
                    txt문자3 = IIf(IsDBNull(rsoption.Item("db음력")), "", Trim(rsoption.Item("db음력")))
                    txt문자4 = IIf(IsDBNull(rsoption.Item("db반복")), "", Trim(rsoption.Item("db반복")))
                    txt문자5 = IIf(IsDBNull(rsoption.Item("db주순서")), "", Trim(rsoption.Item("db주순서")))
                    txt문자6 = IIf(IsDBNull(rsoption.Item("db요일")), "", Trim(rsoption.Item("db요일")))
                    txt문자7 = IIf(IsDBNull(rsoption.Item("db종류")), "", Trim(rsoption.Item("db종류")))
                    ' The category loop rewrote db종류 to a bare counter value, so prefixing t
                    ' rebuilds the new category code. A holiday whose db종류 was not rewritten still
                    ' gets t put in front of its old value, and a null gives just t.
                    txt문자7 = "t" & txt문자7
                    txt문자8 = IIf(IsDBNull(rsoption.Item("db예고일")), "", Trim(rsoption.Item("db예고일")))
                    txt문자9 = "0"

                    If IsDBNull(rsoption.Item("db특기연결1")) Then
                        txt문자10 = ""
                    Else
                        txt문자10 = Trim(rsoption.Item("db특기연결1"))
                    End If

                    If IsDBNull(rsoption.Item("db특기연결2")) Then
                        txt문자11 = ""
                    Else
                        txt문자11 = Trim(rsoption.Item("db특기연결2"))
                    End If

                    If IsDBNull(rsoption.Item("db주년표시")) Then
                        txt문자12 = ""
                    Else
                        txt문자12 = Trim(rsoption.Item("db주년표시"))
                    End If

                    ' Columns with no legacy source get fixed values: time 000000, 이후예고일 0, 알람구분
                    ' 0, 글자색 -16777216 and 글자굵게 0. 이전예고일 comes from db예고일.
                    txt문자13 = "0"
                    txt문자14 = "-16777216"
                    txt문자15 = "0"

                    Lbl진행.Text = "잠시 기다려주세요....    특기사항테이블 작업중 : " & txt문자2
                    Application.DoEvents()

                    strNumStr = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_글자색,f_글자굵게)" & _
                           "values ('" & txt번호.Replace("'", "''") & "','" & txt문자 & "','" & txt문자2.Replace("'", "''") & "','" & txt문자3.Replace("'", "''") & "','" & txt문자4.Replace("'", "''") & "','" & txt문자5.Replace("'", "''") & "','" & txt문자6.Replace("'", "''") & "','" & txt문자7.Replace("'", "''") & "','" & txt문자8.Replace("'", "''") & "','" & txt문자9 & "','" & txt문자10.Replace("'", "''") & "','" & txt문자11.Replace("'", "''") & "','" & txt문자12.Replace("'", "''") & "','" & txt문자13 & "','" & txt문자14 & "','" & txt문자15 & "')"
                    scndb3090.ExecuteNonQuery(strNumStr)

                End While

                rsoption.Close()

                ' The first legacy connection has to be closed here, because the second legacy
                ' file is copied over the same zfs90909.mdb path next. strContinue is cleared so
                ' the Catch does not close it a second time.
                scndb.Close()

                strContinue = False

                'end of schedule.mdb 파일

                Dim schedmempass As String = Trim(txtFileName2.Text)

                strDesPath = My.Application.Info.DirectoryPath & "\zfs90909.mdb"

                System.IO.File.Copy(schedmempass, strDesPath, True)

                ' The same connection string now opens the second legacy file through a new
                ' Clscdb, and strContinue is set again right after.
                strConstr = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=LEGACY_DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

                scndb = New Clscdb(strConstr)
                strContinue = True

                ' Address groups follow the category scheme, with 소속 주소록 and codes prefixed j, and
                ' they draw from the same f_카테고리증가값 counter, so t and j codes take successive
                ' numbers from one sequence. Unlike the holiday mapping, the full new code such as
                ' j203 is written into the legacy T_Juso.db그룹코드, so the contact loop copies it
                ' unchanged.
                rsoption = scndb.ExecuteReader("Select * from T_Group order by db그룹코드")
                While rsoption.Read

                    txt번호 = "주소록"
                    ' A null group code falls back to j1 before lowercasing. The name probe below
                    ' drops the last character if its count query throws, as in the holiday loop.
                    txt문자 = IIf(IsDBNull(rsoption.Item("db그룹코드")), "j1", Trim(rsoption.Item("db그룹코드")))
                    txt문자 = LCase(txt문자)
                    txt문자2 = IIf(IsDBNull(rsoption.Item("db그룹이름")), "", Trim(rsoption.Item("db그룹이름")))

                    Try
                        strNumStr = "Select count(id) from T_Group where db그룹이름 = '" & txt문자2.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)
                    Catch ex As Exception
                        txt문자2 = Microsoft.VisualBasic.Left(txt문자2, Len(txt문자2) - 1)
                    End Try

                    txt문자3 = "1"

                    Lbl진행.Text = "잠시 기다려주세요....    주소록 그룹 작업중 : " & txt문자2
                    Application.DoEvents()

                    txt카테고리 = ""

                    ' Matching is by name within 주소록 only, so a group and a 특기 category with the
                    ' same name are handled separately.
                    rsoptiontman = scndb3090.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" & txt문자2.Replace("'", "''") & "'")

                    If rsoptiontman.Read Then

                        txt카테고리 = Trim(rsoptiontman.Item("f_코드"))

                        rsoptiontman1 = scndb3090.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If rsoptiontman1.Read Then

                            txt카테고리1 = Trim(Str(Val(rsoptiontman1.Item("f_카테고리증가값")) + 1))
                            txt카테고리2 = "j" & txt카테고리1

                        Else

                            txt카테고리2 = "j1"

                        End If

                        rsoptiontman1.Close()

                        strNumStr = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(txt카테고리1)) & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        strNumStr = "Update T_Categori set f_코드 = '" & txt카테고리2 & "'where f_소속 = '주소록' and f_이름 = '" & txt문자2.Replace("'", "''") & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        ' For a name that already exists in the current database, its existing
                        ' contacts in T_Juso move from the old group code to the new one, so
                        ' imported and existing contacts land in one group.
                        strNumStr = "Update T_Juso set f_그룹 = '" & txt카테고리2 & "'where f_그룹 = '" & txt카테고리.Replace("'", "''") & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        strNumStr = "Update T_Juso set db그룹코드 = '" & txt카테고리2 & "'where db그룹코드= '" & UCase(txt문자).Replace("'", "''") & "'"
                        scndb.ExecuteNonQuery(strNumStr)

                    Else

                        rsoptiontman1 = scndb3090.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If rsoptiontman1.Read Then

                            txt카테고리1 = Trim(Str(Val(rsoptiontman1.Item("f_카테고리증가값")) + 1))
                            txt카테고리2 = "j" & txt카테고리1

                        Else

                            txt카테고리2 = "j1"

                        End If

                        rsoptiontman1.Close()

                        strNumStr = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(txt카테고리1)) & "'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        ' f_소속 here is the fixed 주소록 rather than a legacy column.
                        strNumStr = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)values ('" & txt번호 & "','" & txt카테고리2 & "','" & txt문자2.Replace("'", "''") & "','" & txt문자3 & "')"
                        scndb3090.ExecuteNonQuery(strNumStr)

                        strNumStr = "Update T_Juso set db그룹코드 = '" & txt카테고리2 & "'where db그룹코드= '" & UCase(txt문자).Replace("'", "''") & "'"
                        scndb.ExecuteNonQuery(strNumStr)

                    End If

                    rsoptiontman.Close()

                End While

                rsoption.Close()

                ' Contacts are inserted in db입력일자 order. A null group code becomes j1, and a null
                ' entry date becomes a fixed default.
                rsoption = scndb.ExecuteReader("Select * from T_Juso order by db입력일자")
                While rsoption.Read

                    txt번호 = If(IsDBNull(rsoption.Item("db그룹코드")), "j1", Trim(rsoption.Item("db그룹코드")))
                    txt문자 = If(IsDBNull(rsoption.Item("db입력일자")), "20080101", Trim(rsoption.Item("db입력일자")))
                    txt문자2 = If(IsDBNull(rsoption.Item("db성명")), "", Trim(rsoption.Item("db성명")))

                    ' Each of these Try blocks runs the same probe: a count query using the
                    ' field's text whose result is ignored, which drops the field's last character
                    ' when the query throws. Every probe compares against db회사주소, whichever field
                    ' is being tested.
                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자2.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자2 = Microsoft.VisualBasic.Left(txt문자2, Len(txt문자2) - 1)
                    End Try

                    txt문자3 = IIf(IsDBNull(rsoption.Item("db직책")), "", Trim(rsoption.Item("db직책")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자3.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자3 = Microsoft.VisualBasic.Left(txt문자3, Len(txt문자3) - 1)
                    End Try

                    txt문자4 = IIf(IsDBNull(rsoption.Item("db회사")), "", Trim(rsoption.Item("db회사")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자4.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자4 = Microsoft.VisualBasic.Left(txt문자4, Len(txt문자4) - 1)
                    End Try

                    txt문자5 = IIf(IsDBNull(rsoption.Item("db회사전화")), "", Trim(rsoption.Item("db회사전화")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자5.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자5 = Microsoft.VisualBasic.Left(txt문자5, Len(txt문자5) - 1)
                    End Try
                    txt문자6 = IIf(IsDBNull(rsoption.Item("db자택전화")), "", Trim(rsoption.Item("db자택전화")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자6.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자6 = Microsoft.VisualBasic.Left(txt문자6, Len(txt문자6) - 1)
                    End Try
                    txt문자7 = IIf(IsDBNull(rsoption.Item("db휴대폰")), "", Trim(rsoption.Item("db휴대폰")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자7.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자7 = Microsoft.VisualBasic.Left(txt문자7, Len(txt문자7) - 1)
                    End Try
                    txt문자8 = IIf(IsDBNull(rsoption.Item("db팩스")), "", Trim(rsoption.Item("db팩스")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자8.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자8 = Microsoft.VisualBasic.Left(txt문자8, Len(txt문자8) - 1)
                    End Try

                    txt문자9 = IIf(IsDBNull(rsoption.Item("db홈페이지")), "", Trim(rsoption.Item("db홈페이지")))
                    txt문자10 = IIf(IsDBNull(rsoption.Item("db이메일")), "", Trim(rsoption.Item("db이메일")))

                    ' The birthday and anniversary lunar flags default to 0 when null, and the
                    ' dates themselves default to empty.
                    txt문자11 = IIf(IsDBNull(rsoption.Item("db생일")), "", Trim(rsoption.Item("db생일")))
                    txt문자12 = IIf(IsDBNull(rsoption.Item("db기념일")), "", Trim(rsoption.Item("db기념일")))
                    txt문자13 = IIf(IsDBNull(rsoption.Item("db생일음력")), "0", Trim(rsoption.Item("db생일음력")))
                    txt문자14 = IIf(IsDBNull(rsoption.Item("db기념일음력")), "0", Trim(rsoption.Item("db기념일음력")))
                    ' Reading db우편라벨위치 and db호칭 is guarded, so if reading the column throws, the
                    ' default is used. 우편라벨위치 is folded to 1 or 0: any value other than 1 becomes
                    ' 0.
                    Try
                        If IsDBNull(rsoption.Item("db우편라벨위치")) Then
                            txt문자15 = "0"
                        Else
                            txt문자15 = Trim(rsoption.Item("db우편라벨위치"))
                        End If
                        If txt문자15 <> "1" Then
                            txt문자15 = "0"
                        End If

                    Catch ex As Exception
                        txt문자15 = "0"
                    End Try

                    Try
                        If IsDBNull(rsoption.Item("db호칭")) Then
                            txt문자16 = ""
                        Else
                            txt문자16 = Trim(rsoption.Item("db호칭"))
                        End If
                    Catch ex As Exception
                        txt문자16 = ""
                    End Try
                    txt문자17 = IIf(IsDBNull(rsoption.Item("db회사우편")), "", Trim(rsoption.Item("db회사우편")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자17.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자17 = Microsoft.VisualBasic.Left(txt문자17, Len(txt문자17) - 1)
                    End Try

                    txt문자18 = IIf(IsDBNull(rsoption.Item("db회사주소")), "", Trim(rsoption.Item("db회사주소")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자18.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자18 = Microsoft.VisualBasic.Left(txt문자18, Len(txt문자18) - 1)

                    End Try

                    txt문자19 = IIf(IsDBNull(rsoption.Item("db회사주소2")), "", Trim(rsoption.Item("db회사주소2")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자19.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자19 = Microsoft.VisualBasic.Left(txt문자19, Len(txt문자19) - 1)
                    End Try


                    ' Addresses longer than 80 characters are split. A 95-character address keeps
                    ' its first 80 characters in line one, and its last 15 characters, a space and
                    ' the old second line go into line two; line two itself is not length-checked.
                    If Len(txt문자18) > 80 Then
                        txt문자19 = Microsoft.VisualBasic.Right(txt문자18, Len(txt문자18) - 80) & " " & txt문자19
                        txt문자18 = Microsoft.VisualBasic.Left(txt문자18, 80)
                    End If

                    txt문자20 = IIf(IsDBNull(rsoption.Item("db자택우편")), "", Trim(rsoption.Item("db자택우편")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자20.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자20 = Microsoft.VisualBasic.Left(txt문자20, Len(txt문자20) - 1)
                    End Try

                    txt문자21 = IIf(IsDBNull(rsoption.Item("db자택주소")), "", Trim(rsoption.Item("db자택주소")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자21.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자21 = Microsoft.VisualBasic.Left(txt문자21, Len(txt문자21) - 1)
                    End Try

                    txt문자22 = IIf(IsDBNull(rsoption.Item("db자택주소2")), "", Trim(rsoption.Item("db자택주소2")))

                    Try

                        strNumStr = "Select count(id) from T_Juso where db회사주소 = '" & txt문자22.Replace("'", "''") & "'"
                        Dim txt개건 As Integer = scndb.ExecuteScalar(strNumStr)

                    Catch ex As Exception
                        txt문자22 = Microsoft.VisualBasic.Left(txt문자22, Len(txt문자22) - 1)

                    End Try

                    ' The home address is split by the same 80-character rule as the company
                    ' address.
                    If Len(txt문자21) > 80 Then
                        txt문자22 = Microsoft.VisualBasic.Right(txt문자21, Len(txt문자21) - 80) & " " & txt문자22
                        txt문자21 = Microsoft.VisualBasic.Left(txt문자21, 80)
                    End If

                    If IsDBNull(rsoption.Item("db사용자정의1")) Then
                        txt문자23 = ""
                    Else
                        txt문자23 = Trim(rsoption.Item("db사용자정의1"))
                    End If

                    If IsDBNull(rsoption.Item("db사용자정의2")) Then
                        txt문자24 = ""
                    Else
                        txt문자24 = Trim(rsoption.Item("db사용자정의2"))
                    End If

                    If IsDBNull(rsoption.Item("db메모")) Then
                        txt문자25 = ""
                    Else
                        txt문자25 = Trim(rsoption.Item("db메모"))
                    End If

                    If IsDBNull(rsoption.Item("db특기연결1")) Then
                        txt문자26 = ""
                    Else
                        txt문자26 = Trim(rsoption.Item("db특기연결1"))
                    End If

                    If IsDBNull(rsoption.Item("db특기연결2")) Then
                        txt문자27 = ""
                    Else
                        txt문자27 = Trim(rsoption.Item("db특기연결2"))
                    End If

                    Lbl진행.Text = "잠시 기다려주세요....    주소록 테이블 작업중 : " & txt문자2
                    Application.DoEvents()

                    ' The insert is wrapped so that a contact whose insert throws is skipped and
                    ' the loop moves on to the next row. f_수정일 gets a fixed value and f_주소전환회사
                    ' gets 1, while 부서, 사용자3 to 6 and 사진주소 are left empty.
                    Try
                        strNumStr = "insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소)" & _
                           "values ('" & txt번호.Replace("'", "''") & "','" & txt문자.Replace("'", "''") & "','20080101','" & txt문자2.Replace("'", "''") & "','" & txt문자3.Replace("'", "''") & "','" & txt문자4.Replace("'", "''") & "','','" & txt문자5.Replace("'", "''") & "','" & txt문자6.Replace("'", "''") & "','" & txt문자7.Replace("'", "''") & "','" & txt문자8.Replace("'", "''") & "','" & txt문자9.Replace("'", "''") & "','" & txt문자10.Replace("'", "''") & "','" & txt문자11.Replace("'", "''") & "','" & txt문자12.Replace("'", "''") & "','" & txt문자13.Replace("'", "''") & "','" & txt문자14.Replace("'", "''") & "','" & txt문자15.Replace("'", "''") & "','" & txt문자16.Replace("'", "''") & "','1','" & _
                           txt문자17.Replace("'", "''") & "','" & txt문자18.Replace("'", "''") & "','" & txt문자19.Replace("'", "''") & "','" & txt문자20.Replace("'", "''") & "','" & txt문자21.Replace("'", "''") & "','" & txt문자22.Replace("'", "''") & "','" & txt문자23.Replace("'", "''") & "','" & txt문자24.Replace("'", "''") & "','','','','','" & _
                           txt문자25.Replace("'", "''") & "','" & txt문자26.Replace("'", "''") & "','" & txt문자27.Replace("'", "''") & "','')"
                        scndb3090.ExecuteNonQuery(strNumStr)
                    Catch ex As Exception
                    End Try


                End While

                rsoption.Close()

                ' The memo-folder counter f_메모코드증가번호 is raised to at least 1000 in the same way as
                ' the category counter, so when the stored value was lower, the first new folder
                ' code is M1001.
                rsoptiontman = scndb3090.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")
                If rsoptiontman.Read Then

                    txt카테고리1 = Trim(Str(Val(rsoptiontman.Item("f_메모코드증가번호")) + 1))

                    If txt카테고리1 < 1000 Then

                        strNumStr = "Update T_JusoOption set f_메모코드증가번호 = '1000'"
                        scndb3090.ExecuteNonQuery(strNumStr)

                    End If

                End If

                rsoptiontman.Close()

                ' T_Memochul is read twice. The first pass gives each folder a new M code and
                ' rewrites the legacy working copy: the folder's own code, any parent reference in
                ' db상위그룹, and the folder reference in T_Memo. The second pass and the memo loop
                ' then read codes that are already renumbered.
                rsoption = scndb.ExecuteReader("Select * from T_Memochul")
                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("dbMemochulCode")), "", Trim(rsoption.Item("dbMemochulCode")))
                    txt문자 = IIf(IsDBNull(rsoption.Item("dbMemochulTitle")), "t1", Trim(rsoption.Item("dbMemochulTitle")))

                    Try
                        txt문자2 = IIf(IsDBNull(rsoption.Item("db상위그룹")), "", Trim(rsoption.Item("db상위그룹")))
                    Catch ex As Exception
                        txt문자2 = "0"
                    End Try

                    Try
                        txt문자3 = IIf(IsDBNull(rsoption.Item("dbmemochulbonmun")), "", Trim(rsoption.Item("dbmemochulbonmun")))
                    Catch ex As Exception
                        txt문자3 = ""
                    End Try

                    Lbl진행.Text = "잠시 기다려주세요....    메모그룹 명 작업중 : " & txt문자

                    Application.DoEvents()

                    ' Each folder bumps the counter by one, so with the counter at 1000 the first
                    ' folder becomes M1001 and the next M1002.
                    rsoptiontman = scndb3090.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")
                    If rsoptiontman.Read Then

                        txt카테고리1 = Trim(Str(Val(rsoptiontman.Item("f_메모코드증가번호")) + 1))
                        txt카테고리2 = "M" & txt카테고리1

                    End If

                    rsoptiontman.Close()

                    strNumStr = "Update T_JusoOption set f_메모코드증가번호 = '" & txt카테고리1 & "'"
                    scndb3090.ExecuteNonQuery(strNumStr)

                    strNumStr = "Update T_Memochul set dbMemochulCode = '" & txt카테고리2 & "'where dbMemochulCode = '" & txt번호.Replace("'", "''") & "'"
                    scndb.ExecuteNonQuery(strNumStr)

                    ' The parent-reference update is guarded on its own, so if it fails, parents
                    ' keep their old codes but the run does not stop.
                    Try
                        strNumStr = "Update T_Memochul set db상위그룹 = '" & txt카테고리2 & "'where db상위그룹 = '" & txt번호.Replace("'", "''") & "'"
                        scndb.ExecuteNonQuery(strNumStr)
                    Catch ex As Exception
                    End Try


                    ' Memos are re-pointed before the memo loop reads T_Memo, so each memo's
                    ' dbMemochulcode already carries the new M code when it is copied.
                    strNumStr = "Update T_Memo set dbMemochulcode = '" & txt카테고리2 & "'where dbMemochulcode = '" & txt번호.Replace("'", "''") & "'"
                    scndb.ExecuteNonQuery(strNumStr)

                End While

                rsoption.Close()

                ' The second pass inserts every folder into the current database with its new
                ' code, title, parent code and body. The parent code is 0 if reading db상위그룹
                ' throws.
                rsoption = scndb.ExecuteReader("Select * from T_Memochul")
                While rsoption.Read

                    txt번호 = IIf(IsDBNull(rsoption.Item("dbMemochulCode")), "", Trim(rsoption.Item("dbMemochulCode")))
                    txt문자 = IIf(IsDBNull(rsoption.Item("dbMemochulTitle")), "t1", Trim(rsoption.Item("dbMemochulTitle")))

                    Try
                        txt문자2 = IIf(IsDBNull(rsoption.Item("db상위그룹")), "", Trim(rsoption.Item("db상위그룹")))
                    Catch ex As Exception
                        txt문자2 = "0"
                    End Try

                    Try
                        txt문자3 = IIf(IsDBNull(rsoption.Item("dbmemochulbonmun")), "", Trim(rsoption.Item("dbmemochulbonmun")))
                    Catch ex As Exception
                        txt문자3 = ""
                    End Try

                    Lbl진행.Text = "잠시 기다려주세요....    메모그룹 작업중 : " & txt문자

                    Application.DoEvents()

                    strNumStr = "insert into T_Memochul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용)values ('" & txt번호.Replace("'", "''") & "','" & txt문자.Replace("'", "''") & "','" & txt문자2.Replace("'", "''") & "','" & txt문자3.Replace("'", "''") & "')"
                    scndb3090.ExecuteNonQuery(strNumStr)

                End While
                rsoption.Close()


                rsoption = scndb.ExecuteReader("Select * from T_Memo")
                While rsoption.Read

                    ' A null folder code gives an empty f_메모철코드.
                    txt번호 = IIf(IsDBNull(rsoption.Item("dbTitle")), "", Trim(rsoption.Item("dbTitle")))
                    txt문자 = IIf(IsDBNull(rsoption.Item("dbMemochulcode")), "", Trim(rsoption.Item("dbMemochulcode")))

                    ' rtxtMemo serves as a converter. A body flagged dbrtf 1 is loaded as RTF and
                    ' anything else as plain text; if loading throws, the body is loaded as plain
                    ' text. The insert then stores both rtxtMemo.Rtf and rtxtMemo.Text, so each
                    ' memo gets an RTF body and a plain-text copy.
                    Try
                        txt문자2 = IIf(IsDBNull(rsoption.Item("dbrtf")), "0", Trim(rsoption.Item("dbrtf")))
                        If txt문자2 = "1" Then
                            rtxtMemo.Rtf = IIf(IsDBNull(rsoption.Item("dbbonmun")), "", Trim(rsoption.Item("dbbonmun")))
                        Else
                            rtxtMemo.Text = IIf(IsDBNull(rsoption.Item("dbbonmun")), "", Trim(rsoption.Item("dbbonmun")))
                        End If
                    Catch ex As Exception
                        rtxtMemo.Text = If(IsDBNull(rsoption.Item("dbbonmun")), "", Trim(rsoption.Item("dbbonmun")))
                    End Try


                    txt문자3 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.Date.Hour, "00") & Format(Now.Date.Minute, "00") & Format(Now.Date.Second, "00")

                    Lbl진행.Text = "잠시 기다려주세요....    메모관리 테이블 작업중 : " & txt번호

                    Application.DoEvents()

                    ' Both 입력일 and 수정일 take the current clock, and every memo is stored with f_비밀글
                    ' 0.
                    strNumStr = "insert into T_Memo (f_제목,f_본문,f_본문텍스트,f_메모철코드,f_입력일,f_수정일,f_비밀글)values ('" & txt번호.Replace("'", "''") & "','" & rtxtMemo.Rtf.Trim.Replace("'", "''") & "','" & rtxtMemo.Text.Trim.Replace("'", "''") & "','" & txt문자.Replace("'", "''") & "','" & txt문자3 & "','" & txt문자3 & "','0')"
                    scndb3090.ExecuteNonQuery(strNumStr)

                End While
                rsoption.Close()

                Lbl진행.Text = "작업이 성공적으로 끝났습니다."

                ' Both connections are closed before the copy back, so the working copy is not
                ' held open while it is written over the live database file.
                scndb3090.Close()
                scndb.Close()
                strContinue = False

                Dim strDesPath2 As String = My.Application.Info.DirectoryPath & "\zfs30909.mdb"
                Dim strSorPath2 As String = DbFile_Path

                ' This copy is the only step that changes DbFile_Path, so any failure before it
                ' leaves the live database as it was before the import.
                System.IO.File.Copy(strDesPath2, strSorPath2, True)

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                Me.Cursor = Cursors.Default

                MsgBox("2.82버전 자료 가져오기가 완료되었습니다.")

                ' After a successful import, FrmMain.Grd오늘알람조회 runs. If the active MDI child is
                ' FrmDaily, FrmMonthly, FrmWeekly or frmFind, matched by Name, the listed methods
                ' are called on that form's default instance. When no MDI child is active, only
                ' the first call runs.
                Call FrmMain.Grd오늘알람조회()

                Dim frm As System.Windows.Forms.Form = FrmMain.ActiveMdiChild

                If frm IsNot Nothing Then
                    If frm.Name = "FrmDaily" Then
                        FrmDaily.Grd할일조회()
                        FrmDaily.Grd추진사항조회()
                        FrmDaily.Grd특기사항조회()
                        FrmDaily.DayMemo조회()
                        FrmDaily.MonthMemo조회()
                        FrmDaily.BackgroundWorker2.RunWorkerAsync()
                    ElseIf frm.Name = "FrmMonthly" Then
                        FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)

                    ElseIf frm.Name = "FrmWeekly" Then
                        FrmWeekly.Calender_build()
                    ElseIf frm.Name = "frmFind" Then
                        frmFind.Grd통합검색()
                    End If
                End If

                ' Close ends the form only on success; both Catch blocks leave it open, and the
                ' inner one also puts a failure message in Lbl진행.
                Close()

            Catch ex As Exception
                Me.Cursor = Cursors.Default

                ' The inner Catch closes the legacy reader if it is still open and closes scndb
                ' only when strContinue says it is open. It always closes scndb3090.
                If rsoption IsNot Nothing AndAlso Not rsoption.IsClosed Then
                    rsoption.Close()
                End If
                If strContinue Then
                    scndb.Close()
                End If
                scndb3090.Close()

                ' The live database is reopened only when Db_Open_Plag reports it closed.
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                Lbl진행.Text = "가져오기 작업을 정상적으로 실행하지 못했습니다."

                ' Err.Number is shown alongside the exception message.
                MsgBox(Err.Number & " " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub

            End Try

        Catch ex As Exception
            ' This handler catches failures outside the inner Try, such as the first file copies,
            ' reopens the live database and restores the cursor before showing the message.
            Me.Cursor = Cursors.Default
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub

        End Try


    End Sub

End Class
