' Imports data from two older scheduler database files into the current database, table by table,
' and replaces the live file only after every step has succeeded. Tran270 copies the live database
' to a working file opened as f1_db. It copies the first selected old file to a second working
' file opened as f2_db, then streams each old table through a reader into inserts or updates on
' f1_db. Category, group and memo-folder codes are renumbered from counters kept in the new
' database, and the old copy is rewritten with those codes first so later steps carry them across.
' After the first file's tables, the second selected file overwrites the old working copy; at the
' end the working copy is copied back over DbFile_Path and the open views are refreshed.
Imports System.IO

Partial Public Class frmFileTran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole import on the UI thread, using Application.DoEvents to keep the progress
    ''' label painted. txtFileName and txtFileName2 must name existing files. Db_Open_Plag tells
    ''' whether the main connection is open. Every exit path resets the cursor and calls DbOpen when
    ''' that flag is False, so the rest of the program gets its main database back whether the
    ''' import finishes, is refused or fails.
    ''' </summary>
    Private Sub Tran270()
        ' The working connections are declared here so that each exit can close them.
        Dim f1_db As Clscdb = Nothing
        ' The outer Try covers the steps that run before f2_db exists, such as the file copies.
        ' Its handler can close only f1_db.
        Try
            Cursor = Cursors.WaitCursor

            ' Sql and Sql1 are scratch strings. Sql also carries the new row id between the id
            ' query and the link and alarm inserts that use it.
            Dim Sql, Sql1 As String
            ' The strField variables are reused by every step, with a different meaning in each.
            ' Each step assigns the fields it uses before reading them, so a value left over from
            ' an earlier step does not reach a later insert.
            Dim strField01 As String = "", strField02 As String = "", strField03 As String = "", strField04 As String = ""
            Dim strField05 As String = "", strField06 As String = "", strField07 As String = "", strField08 As String = ""
            Dim strField09 As String = "", strField10 As String = "", strField11 As String = "", strField12 As String = ""
            Dim strField13 As String = "", strField14 As String = "", strField15 As String = "", strField16 As String = ""
            Dim strField17 As String = "", strField18 As String = "", strField19 As String = "", strField20 As String = ""
            Dim strField21 As String = "", strField22 As String = "", strField23 As String = "", strField24 As String = ""
            Dim strField25 As String = "", strField26 As String = "", strField27 As String = "", strField28 As String = ""
            ' Receives the result of the count queries in steps 007 and 009. Only whether those
            ' queries throw affects the data.
            Dim f2_Count As Integer

            '기존 db파일 닫기
            If Db_Open_Plag = True Then DbClose()
            'db 백업
            Dim Old_Db_Path = DbFile_Path
            ' The working copy gets a fixed file name in the application folder. Overwrite is
            ' True, so a new run replaces the leftover from an earlier one. The live file at
            ' DbFile_Path is not written until the copy-back near the end.
            Dim Db_Backup_Path As String = My.Application.Info.DirectoryPath & "\zfs30909.mdb"
            ' DbClose has already run above, and every exit below reopens the main database with
            ' DbOpen when Db_Open_Plag is False.
            File.Copy(Old_Db_Path, Db_Backup_Path, True)

            Dim f1_DBPATH, f2_Sql1 As String
            ' The connection names the working file through |DataDirectory| rather than
            ' DbFile_Path, so every write in this method goes to the copy.
            f1_DBPATH = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs30909.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            f1_db = New Clscdb(f1_DBPATH)
            ' f1_Reader walks the old tables and f1_Reader1 reads counters from the new database.
            ' Despite the prefixes, f1_Reader is opened on f2_db in every step.
            Dim f1_Reader, f1_Reader1 As System.Data.OleDb.OleDbDataReader


            ' Path of the first old file, which holds the options, alarms, categories, memos,
            ' tasks, to-dos and holiday rows.
            Dim f2_DBPATH As String = Trim(txtFileName.Text)
            Dim f2_Db_Backup_Path As String = My.Application.Info.DirectoryPath & "\zfs90909.mdb"
            ' The old file is also copied, because later steps rewrite codes in it. The file the
            ' user picked stays unchanged.
            File.Copy(f2_DBPATH, f2_Db_Backup_Path, True)

            'txtFileName.Text 에서 선택된 파일 선택후 파일복사 

            Dim f2_db As Clscdb = Nothing
            ' The inner Try is entered once f2_db can exist. Its handler closes f2_db when it was
            ' created, and always closes f1_db.
            Try
                f2_DBPATH = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=YOUR_OLD_DB_PASSWORD; Mode=Share Deny None"
                f2_db = New Clscdb(f2_DBPATH)
                Dim f2_Chk As Boolean = True
                Dim f2_Pass As String
                ' PR is used only to transform the stored password before it is shown to the login
                ' form and written to the new options.
                Dim PR As New Protects.DesPr("YOUR_DES_KEY")
                ' Each option row is checked for a version marker before any data moves. With
                ' several option rows, the checks and the update at the end of the loop run once
                ' per row.
                f1_Reader = f2_db.ExecuteReader("Select * from T_Option")
                Do Until f1_Reader.Read = False
                    ' An exact match on the first marker means the file needs the other conversion
                    ' choice, so the user is told so and the import stops before anything is
                    ' written.
                    If Trim(f1_Reader("db수정일자")) = "20070325" Then
                        MsgBox("현재 가져오고자 하는 이전버전의 파일은 2.82버전의 파일입니다." & vbCrLf & vbCrLf & _
                               "[프리스케줄러 v2.82 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하세요.")
                        ' Each early exit repeats the same cleanup: close the reader and both
                        ' connections, restore the cursor and reopen the main database. Leaving
                        ' out any step would leave a working file open or the program without its
                        ' main connection.
                        f1_Reader.Close()
                        f2_db.Close()
                        f1_db.Close()
                        f2_Chk = False
                        Cursor = Cursors.Default
                        If Db_Open_Plag = False Then DbOpen()
                        Exit Sub
                    End If
                    ' Val turns the marker into a number. A marker strictly between the two values
                    ' in this check means the file must first be upgraded by the intermediate
                    ' program, so the import stops.
                    If (Val(f1_Reader("db수정일자")) < 20070325) And (Val(f1_Reader("db수정일자")) > 20060801) Then
                        MsgBox("현재 가져오고자 하는 이전버전의 파일은 아직 2.82로 업그레이드 되지 않았습니다." & vbCrLf & vbCrLf & _
                               "2.82버전을 홈페이지에서 다운로드 받아 설치한 후 가져오고자 하는 파일을 2.82버전이 설치된 폴더에 덮어쓰고 2.82를 실행시키면 자동으로 업그레이드 됩니다." & vbCrLf & vbCrLf & _
                               "그 후에 다시 [이전버전 자료가져오기]를 실행하십시오.")
                        f1_Reader.Close()
                        f2_db.Close()
                        f1_db.Close()
                        f2_Chk = False
                        Cursor = Cursors.Default
                        If Db_Open_Plag = False Then DbOpen()
                        Exit Sub
                    End If

                    ' The marker is compared as a string here. For eight-digit markers, string
                    ' order agrees with numeric order, so anything below the lower marker is
                    ' refused.
                    If Trim(f1_Reader("db수정일자")) <> "20060801" Then
                        If Trim(f1_Reader("db수정일자")) < "20060801" Then
                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 v2.7 하위버전입니다." & vbCrLf & vbCrLf & _
                                   "2.7버전을 홈페이지에서 다운로드 받아 설치한 후 이 파일을 2.7버전이 설치된 폴더에 덮어쓰고 2.7을 실행시키면 자동으로 업그레이드 됩니다." & vbCrLf & vbCrLf & _
                                   "그 후에 다시 [이전버전 자료가져오기]를 실행해 [프리스케줄러 v2.7 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하십시오.")
                            f1_Reader.Close()
                            f2_db.Close()
                            f1_db.Close()
                            f2_Chk = False
                            Cursor = Cursors.Default
                            If Db_Open_Plag = False Then DbOpen()
                            Exit Sub
                        End If
                    End If

                    ' A null or blank stored password leaves f2_Pass empty, and the login prompt
                    ' below is skipped.
                    f2_Pass = ""
                    If IsDBNull(f1_Reader("db비밀번호")) Then
                        f2_Pass = ""
                    Else
                        f2_Pass = Trim(f1_Reader("db비밀번호"))
                    End If
                    If Trim(f2_Pass) <> "" Then
                        f2_Pass = PR.ProtectSt(Trim(f1_Reader("db비밀번호")), "YOUR_PROTECT_KEY")
                        ' blnPass_Plag is reset first, so the import continues only if it has
                        ' become True by the time ShowDialog returns. A cancelled or failed login
                        ' leaves it False and triggers the cleanup exit.
                        blnPass_Plag = False
                        frmLogin.ShowDialog(Me, f2_Pass, "tray")
                        If blnPass_Plag = False Then
                            f1_Reader.Close()
                            f2_db.Close()
                            f1_db.Close()
                            f2_Chk = False
                            Cursor = Cursors.Default
                            If Db_Open_Plag = False Then DbOpen()
                            Exit Sub
                        End If
                    End If
                    Lbl진행.Text = "잠시 기다려주세요....    옵션작업중..."
                    Application.DoEvents()
                    strField01 = f2_Pass
                    strField02 = Trim(f1_Reader("db대기상태"))
                    ' The update has no WHERE clause, so every row of T_Option in the working copy
                    ' gets the password and the tray setting from the current old row.
                    f2_Sql1 = "Update T_Option set f_비번 = '" & strField01.Replace("'", "''") & "',f_트레이종료 = '" & strField02.Replace("'", "''") & "'"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()

                '001 : 매일의 알람
                f1_Reader = f2_db.ExecuteReader("Select * from T_Alarm order by val(db순서)")
                Do Until f1_Reader.Read = False
                    If Val(f1_Reader("db순서")) > 9 Then Exit Do

                    ' Positions shift up by one to find the target row. For example, old position
                    ' 3 updates the row whose f_순서 is "4". Str puts a leading space before
                    ' non-negative numbers, and Trim removes it.
                    strField01 = If(IsDBNull(f1_Reader("db순서")) = True, "", Trim(Str(Val(f1_Reader("db순서")) + 1)))
                    ' Each use and weekday flag becomes "0" when it is null or blank, so the
                    ' target columns never receive an empty flag.
                    If IsDBNull(f1_Reader("db사용")) = True Then
                        strField02 = "0"
                    Else
                        strField02 = IIf(Trim(f1_Reader("db사용")) = "", "0", Trim(f1_Reader("db사용")))
                    End If
                    strField03 = If(IsDBNull(f1_Reader("db설명")) = True, "", Trim(f1_Reader("db설명")))
                    Lbl진행.Text = "잠시 기다려주세요....    매일의 알람 작업중 : " & strField03
                    Application.DoEvents()
                    If IsDBNull(f1_Reader("db일요일")) = True Then
                        strField04 = "0"
                    Else
                        strField04 = IIf(Trim(f1_Reader("db일요일")) = "", "0", Trim(f1_Reader("db일요일")))
                    End If
                    If IsDBNull(f1_Reader("db월요일")) = True Then
                        strField05 = "0"
                    Else
                        strField05 = IIf(Trim(f1_Reader("db월요일")) = "", "0", Trim(f1_Reader("db월요일")))
                    End If
                    If IsDBNull(f1_Reader("db화요일")) = True Then
                        strField06 = "0"
                    Else
                        strField06 = IIf(Trim(f1_Reader("db화요일")) = "", "0", Trim(f1_Reader("db화요일")))
                    End If
                    If IsDBNull(f1_Reader("db수요일")) = True Then
                        strField07 = "0"
                    Else
                        strField07 = IIf(Trim(f1_Reader("db수요일")) = "", "0", Trim(f1_Reader("db수요일")))
                    End If
                    If IsDBNull(f1_Reader("db목요일")) = True Then
                        strField08 = "0"
                    Else
                        strField08 = IIf(Trim(f1_Reader("db목요일")) = "", "0", Trim(f1_Reader("db목요일")))
                    End If
                    If IsDBNull(f1_Reader("db금요일")) = True Then
                        strField09 = "0"
                    Else
                        strField09 = IIf(Trim(f1_Reader("db금요일")) = "", "0", Trim(f1_Reader("db금요일")))
                    End If
                    If IsDBNull(f1_Reader("db토요일")) = True Then
                        strField10 = "0"
                    Else
                        strField10 = IIf(Trim(f1_Reader("db토요일")) = "", "0", Trim(f1_Reader("db토요일")))
                    End If
                    ' The sound is set to a fixed name for every imported alarm.
                    strField11 = "기본소리"
                    ' A null time or "000000" becomes "00000n", the same value given to the four
                    ' extra time slots below. Any other time is copied as it is.
                    strField12 = If((IsDBNull(f1_Reader("db시분초")) = True) OrElse (Trim(f1_Reader("db시분초")) = "000000"), "00000n", Trim(f1_Reader("db시분초")))
                    strField13 = "00000n" : strField14 = "00000n" : strField15 = "00000n" : strField16 = "00000n"
                    ' This is an UPDATE keyed on f_순서, so it only fills alarm rows that already
                    ' exist in the working copy. A position with no matching row changes nothing.
                    f2_Sql1 = "Update T_Mailalarm" & " set " & _
                        "f_사용 = '" & strField02.Replace("'", "''") & "'" & "," & _
                        "f_내용 = '" & strField03.Replace("'", "''") & "'" & "," & _
                        "f_일 = '" & strField04.Replace("'", "''") & "'" & "," & _
                        "f_월 = '" & strField05.Replace("'", "''") & "'" & "," & _
                        "f_화 = '" & strField06.Replace("'", "''") & "'" & "," & _
                        "f_수 = '" & strField07.Replace("'", "''") & "'" & "," & _
                        "f_목 = '" & strField08.Replace("'", "''") & "'" & "," & _
                        "f_금 = '" & strField09.Replace("'", "''") & "'" & "," & _
                        "f_토 = '" & strField10.Replace("'", "''") & "'" & "," & _
                        "f_소리 = '" & strField11 & "'" & "," & _
                        "f_시분초1 = '" & strField12.Replace("'", "''") & "'" & "," & _
                        "f_시분초2 = '" & strField13 & "'" & "," & _
                        "f_시분초3 = '" & strField14 & "'" & "," & _
                        "f_시분초4 = '" & strField15 & "'" & "," & _
                        "f_시분초5 = '" & strField16 & "'" & _
                        "where f_순서 = '" & strField01 & "'"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()

                '002 : 카테고리
                Dim f2_Reader1 As System.Data.OleDb.OleDbDataReader
                Dim f2_Cnt001, f2_Cate002 As String
                f2_Cnt001 = "" : f2_Cate002 = ""
                ' The category counter lives in the new database and is shared by the category
                ' step and the address-group step below.
                f1_Reader1 = f1_db.ExecuteReader("Select f_카테고리증가값 from T_Option") 'zfs30909에는 카테고리의 증가값 항목이 있다.
                If f1_Reader1.Read = True Then
                    ' Example: a stored counter of 57 gives "58", which is below 200, so the
                    ' counter jumps to 200. A stored 250 gives "251" and is left alone. The string
                    ' is converted to a number for the comparison.
                    f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_카테고리증가값")) + 1))
                    If f2_Cnt001 < 200 Then
                        Sql1 = "Update T_Option set f_카테고리증가값 = '200'"
                        f1_db.ExecuteNonQuery(Sql1)
                    End If
                End If
                f1_Reader1.Close()
                ' Rows are taken in code order, and each row gets a new code from the counter
                ' whether or not its name already exists.
                f1_Reader = f2_db.ExecuteReader("Select * from T_Categori order by dbCode")
                Dim f2_Cate001 As String
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("db소속")) = True, "", Trim(f1_Reader("db소속")))
                    ' A null code becomes "t1". Codes are lowercased here and upper-cased again
                    ' when matching holiday rows in the old copy.
                    strField02 = If(IsDBNull(f1_Reader("dbCode")) = True, "t1", Trim(f1_Reader("dbCode")))
                    strField02 = LCase(strField02)
                    strField03 = If(IsDBNull(f1_Reader("db이름")) = True, "", Trim(f1_Reader("db이름")))
                    ' Imported categories always get filter flag "1".
                    strField04 = "1"
                    Lbl진행.Text = "잠시 기다려주세요....    카테고리 작업중 : " & strField03
                    Application.DoEvents()
                    f2_Cate001 = ""
                    ' Looks for a category with the same name under the fixed 소속 '특기' in the new
                    ' database. The 소속 of the old row is only used when inserting.
                    f2_Reader1 = f1_db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" & strField03.Replace("'", "''") & "'")
                    ' When the name already exists, that category keeps its row but receives a
                    ' fresh code, and the holiday rows in the new database that used its old code
                    ' are moved to the fresh one.
                    If f2_Reader1.Read = True Then
                        f2_Cate001 = Trim(f2_Reader1("f_코드"))
                        f1_Reader1 = f1_db.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If f1_Reader1.Read = True Then
                            f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_카테고리증가값")) + 1))
                            f2_Cate002 = "t" & f2_Cnt001
                        End If
                        f1_Reader1.Close()
                        f2_Sql1 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(f2_Cnt001)) & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        f2_Sql1 = "Update T_Categori set f_코드 = '" & f2_Cate002 & "'" & "where f_소속 = '특기' and f_이름 = '" & strField03.Replace("'", "''") & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        '특기사항 테이블의 카테고리항목 업로드
                        f2_Sql1 = "Update T_Holiday set f_카테고리 = '" & f2_Cate002 & "'" & "where f_카테고리 = '" & f2_Cate001.Replace("'", "''") & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        '달력관리 테이블의 카테고리항목 업로드
                        f2_Sql1 = "Update T_Holiday set db종류 = '" & f2_Cnt001 & "'" & "where db종류= '" & UCase(strField02).Replace("'", "''") & "'"
                        f2_db.ExecuteNonQuery(f2_Sql1)
                    Else
                        ' When T_Option has no row, the code falls back to "t1", and f2_Cnt001
                        ' keeps whatever value it held before.
                        f1_Reader1 = f1_db.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If f1_Reader1.Read = True Then
                            f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_카테고리증가값")) + 1))
                            f2_Cate002 = "t" & f2_Cnt001
                        Else
                            f2_Cate002 = "t1"
                        End If
                        f1_Reader1.Close()

                        f2_Sql1 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(f2_Cnt001)) & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        ' A name not found in the new database is inserted as a new category under
                        ' the old row's 소속, with the fresh code and filter "1".
                        f2_Sql1 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)" & "values " & _
                                  "('" & strField01.Replace("'", "''") & "','" & f2_Cate002 & "','" & strField03.Replace("'", "''") & "','" & strField04 & "'" & ")"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        '달력관리 테이블의 카테고리항목 업로드
                        f2_Sql1 = "Update T_Holiday set db종류 = '" & f2_Cnt001 & "'" & "where db종류= '" & UCase(strField02).Replace("'", "''") & "'"
                        f2_db.ExecuteNonQuery(f2_Sql1)
                    End If
                    ' f2_Reader1 was opened before the branch, so it is closed here for both
                    ' cases.
                    f2_Reader1.Close()
                Loop
                f1_Reader.Close()

                '003 : 일메모
                f1_Reader = f2_db.ExecuteReader("Select * from T_Daymemo order by db년월일")
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("db일메모")) = True, "", Trim(f1_Reader("db일메모")))
                    strField02 = If(IsDBNull(f1_Reader("db년월일")) = True, "", Trim(f1_Reader("db년월일")))
                    ' The entry stamp is the date followed by six zeros, which puts the entry at
                    ' midnight of that day.
                    strField03 = strField02 & "000000"
                    Lbl진행.Text = "잠시 기다려주세요....    일메모 작업중 : " & strField02
                    Application.DoEvents()
                    ' The lookup decides between update and insert. Only whether a row exists
                    ' matters, not its f_id.
                    f2_Reader1 = f1_db.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & strField02.Replace("'", "''") & "'")
                    If f2_Reader1.Read = True Then
                        f2_Sql1 = "Update T_Daymemo set f_일메모 = '" & strField01.Replace("'", "''") & "'," & _
                                  "f_입력일시 = '" & strField03.Replace("'", "''") & "'" & "where f_년월일 = '" & strField02.Replace("'", "''") & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                    Else
                        f2_Sql1 = "insert into T_Daymemo (f_년월일,f_일메모,f_입력일시)" & "values " & _
                                  "('" & strField02.Replace("'", "''") & "','" & strField01.Replace("'", "''") & "','" & strField03.Replace("'", "''") & "'" & ")"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                    End If
                    f2_Reader1.Close()
                Loop
                f1_Reader.Close()

                '004 : 월메모
                f1_Reader = f2_db.ExecuteReader("Select * from T_Monmemo order by db년월")
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("db메모")) = True, "", Trim(f1_Reader("db메모")))
                    strField02 = If(IsDBNull(f1_Reader("db년월")) = True, "", Trim(f1_Reader("db년월")))
                    ' The month key is extended to a full stamp by adding day "01" and a midnight
                    ' time, so each memo is stamped at the start of its month.
                    strField03 = strField02 & "01000000"
                    Lbl진행.Text = "잠시 기다려주세요....    월메모 작업중 : " & strField02
                    Application.DoEvents()
                    f2_Reader1 = f1_db.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & strField02.Replace("'", "''") & "'")
                    If f2_Reader1.Read = True Then
                        f2_Sql1 = "Update T_Monthmemo set f_월메모 = '" & strField01.Replace("'", "''") & "',f_입력일시 = '" & strField03.Replace("'", "''") & "'" & "where f_년월 = '" & strField02.Replace("'", "''") & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                    Else
                        f2_Sql1 = "insert into T_Monthmemo (f_년월,f_월메모,f_입력일시)" & "values " & _
                                  "('" & strField02.Replace("'", "''") & "','" & strField01.Replace("'", "''") & "','" & strField03.Replace("'", "''") & "'" & ")"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                    End If
                    f2_Reader1.Close()
                Loop
                f1_Reader.Close()

                '005 : 일정 .... db연결문자로 구분 : 한번에 가져와야함
                Dim f2_난수 As Short = "1234"
                Dim f2_연계문자 As String = ""
                Dim f2_연계문자1 As String = "001122"
                Dim f2_연결문자 As String = ""

                ' Ordering by db연결문자 places rows with the same link string next to each other, so
                ' one generated value is reused for the whole run of rows.
                f1_Reader = f2_db.ExecuteReader("Select * from T_Task order by db연결문자")
                Do Until f1_Reader.Read = False
                    ' A null date or time falls back to a fixed literal so the insert never stores
                    ' an empty date or time.
                    strField01 = If(IsDBNull(f1_Reader("db년월일")) = True, "20080101", Trim(f1_Reader("db년월일")))
                    strField02 = If(IsDBNull(f1_Reader("db시분초")) = True, "000000", Trim(f1_Reader("db시분초")))
                    strField03 = If(IsDBNull(f1_Reader("db일정내용")) = True, "", Trim(f1_Reader("db일정내용")))
                    f2_연결문자 = If(IsDBNull(f1_Reader("db연결문자")) = True, "", Trim(f1_Reader("db연결문자")))
                    ' Same raw link string as the previous row means the value generated for that
                    ' row is reused, keeping the group of tasks linked.
                    If f2_연결문자 = f2_연계문자1 Then
                        strField04 = f2_연계문자
                    Else
                        ' A blank link string leaves the task unlinked and resets the remembered
                        ' state, so a later non-blank value always starts a new group.
                        If Trim(f2_연결문자) = "" Then
                            strField04 = "" : f2_연계문자1 = "001122" : f2_연계문자 = ""
                        Else
                            ' A new link string keeps its first 14 characters, adds a random
                            ' four-digit part and then characters 15 to 22. For a 22-character raw
                            ' value R with random 42, the result is R(1–14) & "-0042-" & R(15–22).
                            f2_연계문자1 = f2_연결문자 : f2_연계문자 = Mid(f2_연결문자, 1, 14)
                            Randomize()
                            ' Rnd returns a value in [0, 1), so Int(9998 * Rnd + 1) lies between 1
                            ' and 9998. Format pads it to four digits.
                            f2_난수 = Int((9998 * Rnd()) + 1)
                            f2_연계문자 = f2_연계문자 & "-" & Format(f2_난수, "0000")
                            strField04 = f2_연계문자 & "-" & Mid(f2_연결문자, 15, 8)
                            f2_연계문자 = strField04
                        End If
                    End If
                    ' Null done, notice-day, emphasis and alarm values become "0". Non-null values
                    ' are copied as they are, even when blank.
                    If IsDBNull(f1_Reader("db완료")) = True Then
                        strField05 = "0"
                    Else
                        strField05 = Trim(f1_Reader("db완료"))
                    End If
                    If IsDBNull(f1_Reader("db이전예고일")) = True Then
                        strField06 = "0"
                    Else
                        strField06 = Trim(f1_Reader("db이전예고일"))
                    End If
                    If IsDBNull(f1_Reader("db이후예고일")) = True Then
                        strField07 = "0"
                    Else
                        strField07 = Trim(f1_Reader("db이후예고일"))
                    End If
                    If IsDBNull(f1_Reader("db항목강조")) = True Then
                        strField08 = "0"
                    Else
                        strField08 = Trim(f1_Reader("db항목강조"))
                    End If
                    If IsDBNull(f1_Reader("db알람")) = True Then
                        strField09 = "0"
                    Else
                        strField09 = Trim(f1_Reader("db알람"))
                    End If
                    ' The three link flags are reset for each row before being set from db링크,
                    ' db링크2 and db링크3.
                    strField25 = "0" : strField26 = "0" : strField27 = "0"
                    If IsDBNull(f1_Reader("db링크")) = True Then
                        strField25 = "0"
                    Else
                        If Trim(f1_Reader("db링크")) = "" Then
                            strField25 = "0"
                        Else
                            strField25 = "1"
                        End If
                    End If
                    If IsDBNull(f1_Reader("db링크2")) = True Then
                        strField26 = "0"
                    Else
                        If Trim(f1_Reader("db링크2")) = "" Then
                            strField26 = "0"
                        Else
                            strField26 = "1"
                        End If
                    End If
                    If IsDBNull(f1_Reader("db링크3")) = True Then
                        strField27 = "0"
                    Else
                        If Trim(f1_Reader("db링크3")) = "" Then
                            strField27 = "0"
                        Else
                            strField27 = "1"
                        End If
                    End If
                    ' The row is marked as having links when any of the three link columns is
                    ' non-blank.
                    If (strField25 = "1" Or strField26 = "1" Or strField27 = "1") Then
                        strField10 = "1"
                    Else
                        strField10 = "0"
                    End If
                    Lbl진행.Text = "잠시 기다려주세요....    일정테이블 작업중 " & Strings.Left(strField03, 10)
                    Application.DoEvents()
                    ' Column mapping: the category is fixed to "i0", the colour is a constant,
                    ' 알람유무 comes from db알람, and the end time copies the start time. 하루종일 is "0"
                    ' and 우선순위 is "9". The entry stamp is the date and time joined, for example an
                    ' 8-digit date plus a 6-digit time giving 14 characters.
                    f2_Sql1 = "insert into T_Task (" & _
                              "f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일," & _
                              "f_글자굵게,f_글자색,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시)" & "values " & _
                              "('" & strField01.Replace("'", "''") & "','" & strField02.Replace("'", "''") & "','" & strField03.Replace("'", "''") & "','" & _
                              "i0" & "','" & strField04.Replace("'", "''") & "','" & _
                              strField05.Replace("'", "''") & "','" & strField06.Replace("'", "''") & "','" & strField07.Replace("'", "''") & "','" & _
                              strField08.Replace("'", "''") & "','" & "-16777216" & "','" & strField09.Replace("'", "''") & "','" & strField10 & "','" & _
                              strField02.Replace("'", "''") & "','0','9','" & (strField01 & strField02).Replace("'", "''") & "'" & ")"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                    ' Links and alarms point at the new task by id, so that id must be read before
                    ' any other row is inserted into T_Task.
                    If ((strField09 = "1") Or (strField10 = "1")) Then
                        Sql1 = "select max(f_id) from T_Task"
                        ' Takes the highest f_id as the id of the row just inserted. The number is
                        ' turned back into text with Str and Trim, because T_Link and T_HalAlarm
                        ' store it in text columns.
                        Sql = Trim(Str(CInt(f1_db.ExecuteScalar(Sql1))))
                        If strField10 = "1" Then
                            ' Only the non-blank links are copied, each as a T_Link row whose f_순서
                            ' is its slot number 1, 2 or 3 and whose f_구분 is "일정".
                            strField11 = If(IsDBNull(f1_Reader("db링크")) = True, "", Trim(f1_Reader("db링크")))
                            If strField11 <> "" Then
                                Sql1 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)" & "values ('" & _
                                          strField11.Replace("'", "''") & "','" & _
                                          Sql & "','" & _
                                          "1" & "','" & _
                                          "일정" & "')"
                                f1_db.ExecuteNonQuery(Sql1)
                            End If
                            strField12 = If(IsDBNull(f1_Reader("db링크2")) = True, "", Trim(f1_Reader("db링크2")))
                            If strField12 <> "" Then
                                Sql1 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)" & "values ('" & _
                                          strField12.Replace("'", "''") & "','" & _
                                          Sql & "','" & _
                                          "2" & "','" & _
                                          "일정" & "')"
                                f1_db.ExecuteNonQuery(Sql1)
                            End If
                            strField13 = If(IsDBNull(f1_Reader("db링크3")) = True, "", Trim(f1_Reader("db링크3")))
                            If strField13 <> "" Then
                                Sql1 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)" & "values ('" & _
                                          strField13.Replace("'", "''") & "','" & _
                                          Sql & "','" & _
                                          "3" & "','" & _
                                          "일정" & "')"
                                f1_db.ExecuteNonQuery(Sql1)
                            End If
                        End If
                        ' An alarm row is written only when db알람 is "1" and db알람시간 is not blank.
                        ' db알람몇분전 may be empty, and the sound is fixed.
                        If Trim(strField09) = "1" Then '알람시간테이블
                            strField13 = If(IsDBNull(f1_Reader("db알람시간")) = True, "", Trim(f1_Reader("db알람시간")))
                            If strField13 <> "" Then
                                strField14 = If(IsDBNull(f1_Reader("db알람몇분전")) = True, "", Trim(f1_Reader("db알람몇분전")))
                                strField15 = "기본소리"
                                Sql1 = "insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)" & "values ('" & _
                                          Sql & "','" & _
                                          strField13.Replace("'", "''") & "','" & _
                                          strField14.Replace("'", "''") & "','" & _
                                          strField15.Replace("'", "''") & "')"
                                f1_db.ExecuteNonQuery(Sql1)
                            End If
                        End If
                    End If
                Loop
                f1_Reader.Close()

                '006 : 추진사항
                f1_Reader = f2_db.ExecuteReader("Select * from T_TodoTask")
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("db내용")) = True, "", Trim(f1_Reader("db내용")))
                    strField02 = If(IsDBNull(f1_Reader("db완료")) = True, "0", Trim(f1_Reader("db완료")))
                    strField03 = If(IsDBNull(f1_Reader("db항목강조")) = True, "0", Trim(f1_Reader("db항목강조")))
                    strField04 = If(IsDBNull(f1_Reader("db링크")) = True, "", Trim(f1_Reader("db링크")))
                    strField05 = If(IsDBNull(f1_Reader("db링크2")) = True, "", Trim(f1_Reader("db링크2")))
                    strField06 = If(IsDBNull(f1_Reader("db링크3")) = True, "", Trim(f1_Reader("db링크3")))
                    ' A done flag of "1" gets a completion stamp and status "100". Any other value
                    ' leaves the completion stamp empty with status "0".
                    If strField02 = "1" Then
                        ' Now.Date is midnight of the current day, so the hour, minute and second
                        ' parts are always "00" and the 14-character stamp ends in "000000".
                        strField07 = Format(Now.Date.Year, "0000")
                        strField07 = strField07 & Format(Now.Date.Month, "00")
                        strField07 = strField07 & Format(Now.Date.Day, "00")
                        strField07 = strField07 & Format(Now.Date.Hour, "00")
                        strField07 = strField07 & Format(Now.Date.Minute, "00")
                        strField07 = strField07 & Format(Now.Date.Second, "00")
                        strField08 = "100"
                    Else
                        strField07 = "" : strField08 = "0"
                    End If
                    ' Every imported to-do gets the same entry stamp, built the same way, so all
                    ' of them share today's midnight.
                    strField09 = Format(Now.Date.Year, "0000")
                    strField09 = strField09 & Format(Now.Date.Month, "00")
                    strField09 = strField09 & Format(Now.Date.Day, "00")
                    strField09 = strField09 & Format(Now.Date.Hour, "00")
                    strField09 = strField09 & Format(Now.Date.Minute, "00")
                    strField09 = strField09 & Format(Now.Date.Second, "00")
                    ' The link flag is "1" when any of the three link columns is non-empty, as in
                    ' the task step.
                    If strField04 = "" And strField05 = "" And strField06 = "" Then
                        strField10 = "0"
                    Else
                        strField10 = "1"
                    End If
                    Lbl진행.Text = "잠시 기다려주세요....    추진사항 테이블 작업중 : " & Strings.Left(strField01, 10)
                    Application.DoEvents()
                    f2_Sql1 = "insert into T_TodoTask (" & _
                             "f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시," & _
                             "f_글자굵게,f_글자색,f_우선순위,f_상태,f_완료,f_링크유무)" & _
                             "values ('" & strField01.Replace("'", "''") & "','" & "i0" & "','" & "','" & "','" & _
                                      strField07 & "','" & strField09 & "','" & strField03.Replace("'", "''") & "','" & _
                                      "-16777216','9','" & strField08 & "','" & _
                                      strField02.Replace("'", "''") & "','" & strField10 & "')"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                    If strField10 = "1" Then
                        Sql1 = "select max(f_id) from T_TodoTask"
                        ' As in the task step, the highest f_id is taken as the new to-do's id.
                        ' Its links are then stored with f_구분 "추진".
                        Sql = Trim(Str(CInt(f1_db.ExecuteScalar(Sql1))))
                        If strField04 <> "" Then
                            Sql1 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)" & "values ('" & _
                                      strField04.Replace("'", "''") & "','" & _
                                      Sql & "','" & _
                                      "1" & "','" & _
                                      "추진" & "')"
                            f1_db.ExecuteNonQuery(Sql1)
                        End If
                        If strField05 <> "" Then
                            Sql1 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)" & "values ('" & _
                                      strField05.Replace("'", "''") & "','" & _
                                      Sql & "','" & _
                                      "2" & "','" & _
                                      "추진" & "')"
                            f1_db.ExecuteNonQuery(Sql1)
                        End If
                        If strField06 <> "" Then
                            Sql1 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)" & "values ('" & _
                                      strField06.Replace("'", "''") & "','" & _
                                      Sql & "','" & _
                                      "3" & "','" & _
                                      "추진" & "')"
                            f1_db.ExecuteNonQuery(Sql1)
                        End If
                    End If
                Loop
                f1_Reader.Close()

                '007 : 특기사항(달력관리테이블)
                f1_Reader = f2_db.ExecuteReader("Select * from T_Holiday order by db년월일")
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("db년월일")) = True, "", Trim(f1_Reader("db년월일")))
                    strField02 = "000000"
                    strField03 = If(IsDBNull(f1_Reader("db기념일제목")) = True, "", Trim(f1_Reader("db기념일제목")))
                    ' The count query runs against the old copy with the title in its WHERE
                    ' clause. If that query throws, the title loses its last character before it
                    ' is inserted. The count itself is not read later.
                    Try
                        f2_Sql1 = "Select count(id) from T_Holiday where db기념일제목 = '" & strField03.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField03 = Strings.Left(strField03, Len(strField03) - 1)
                    End Try
                    strField04 = If(IsDBNull(f1_Reader("db음력")) = True, "", Trim(f1_Reader("db음력")))
                    strField05 = If(IsDBNull(f1_Reader("db반복")) = True, "", Trim(f1_Reader("db반복")))
                    strField06 = If(IsDBNull(f1_Reader("db주순서")) = True, "", Trim(f1_Reader("db주순서")))
                    strField07 = If(IsDBNull(f1_Reader("db요일")) = True, "", Trim(f1_Reader("db요일")))
                    ' db종류 holds the number written in step 002, so adding "t" rebuilds the new
                    ' category code. For example, "201" becomes "t201".
                    strField08 = If(IsDBNull(f1_Reader("db종류")) = True, "", Trim(f1_Reader("db종류")))
                    strField08 = "t" & strField08
                    strField09 = If(IsDBNull(f1_Reader("db예고일")) = True, "", Trim(f1_Reader("db예고일")))
                    ' The old single notice value goes to f_이전예고일, and f_이후예고일 is fixed at "0".
                    strField10 = "0"
                    If IsDBNull(f1_Reader("db특기연결1")) = True Then
                        strField11 = ""
                    Else
                        strField11 = Trim(f1_Reader("db특기연결1"))
                    End If
                    If IsDBNull(f1_Reader("db특기연결2")) = True Then
                        strField12 = ""
                    Else
                        strField12 = Trim(f1_Reader("db특기연결2"))
                    End If
                    If IsDBNull(f1_Reader("db주년표시")) = True Then
                        strField13 = ""
                    Else
                        strField13 = Trim(f1_Reader("db주년표시"))
                    End If
                    strField14 = "0"
                    strField15 = "-16777216"
                    strField16 = "0"
                    Lbl진행.Text = "잠시 기다려주세요....    특기사항테이블 작업중 : " & strField03
                    Application.DoEvents()
                    f2_Sql1 = "insert into T_Holiday (" & _
                        "f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시," & _
                        "f_알람구분,f_글자색,f_글자굵게" & ")" & "values " & _
                        "(" & "'" & strField01.Replace("'", "''") & "','" & _
                        strField02 & "','" & strField03.Replace("'", "''") & "','" & _
                        strField04.Replace("'", "''") & "','" & strField05.Replace("'", "''") & "','" & strField06.Replace("'", "''") & "','" & strField07.Replace("'", "''") & "','" & strField08.Replace("'", "''") & "','" & _
                        strField09.Replace("'", "''") & "','" & strField10 & "','" & strField11.Replace("'", "''") & "','" & strField12.Replace("'", "''") & "','" & strField13.Replace("'", "''") & "','" & _
                        strField14 & "','" & strField15 & "','" & strField16 & "'" & ")"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()
                f2_db.Close()
                f2_Chk = False


                ' The second file supplies the address-book groups, the address book and the memo
                ' data.
                Dim f3_DBPATH As String = Trim(txtFileName2.Text)
                f2_Db_Backup_Path = My.Application.Info.DirectoryPath & "\zfs90909.mdb"
                File.Copy(f3_DBPATH, f2_Db_Backup_Path, True)
                f2_DBPATH = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=YOUR_OLD_DB_PASSWORD; Mode=Share Deny None"
                f2_db = New Clscdb(f2_DBPATH)
                ' f2_db now points at the same working file name, which holds the second file's
                ' contents.
                f2_Chk = True

                '008 : 주소록 그룹
                f1_Reader = f2_db.ExecuteReader("Select * from T_Group order by db그룹코드")
                Do Until f1_Reader.Read = False
                    strField01 = "주소록" '소속 : 주소록
                    ' A null group code becomes "j1". The code is lowercased here and upper-cased
                    ' when matching address rows in the old copy.
                    If IsDBNull(f1_Reader("db그룹코드")) = True Then
                        strField02 = "j1"
                    Else
                        strField02 = Trim(f1_Reader("db그룹코드"))
                    End If
                    strField02 = LCase(strField02)
                    If IsDBNull(f1_Reader("db그룹이름")) = True Then
                        strField03 = ""
                    Else
                        strField03 = Trim(f1_Reader("db그룹이름"))
                    End If
                    ' Same pattern as step 007: if the count query on the old copy throws, the
                    ' group name loses its last character.
                    Try
                        f2_Sql1 = "Select count(id) from T_Group where db그룹이름 = '" & strField03.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField03 = Strings.Left(strField03, Len(strField03) - 1)
                    End Try
                    strField04 = "1" '필터
                    Lbl진행.Text = "잠시 기다려주세요....    주소록 그룹 작업중 : " & strField03
                    Application.DoEvents()
                    f2_Cate001 = ""
                    f2_Reader1 = f1_db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" & strField03.Replace("'", "''") & "'")
                    ' A group name that already exists under "주소록" keeps its row but gets a fresh
                    ' "j" code, and address rows in the new database move from the old code to it.
                    If f2_Reader1.Read = True Then
                        f2_Cate001 = Trim(f2_Reader1("f_코드"))
                        '주소록 그룹의 코드(f_코드)와 주소록의 그룹코드(db그룹코드)는 연결되어 있음
                        f1_Reader1 = f1_db.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If f1_Reader1.Read = True Then
                            f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_카테고리증가값")) + 1))
                            f2_Cate002 = "j" & f2_Cnt001
                        Else
                            f2_Cate002 = "j1"
                        End If
                        f1_Reader1.Close()
                        ' The counter is written back so the next group or category continues from
                        ' it.
                        f2_Sql1 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(f2_Cnt001)) & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        f2_Sql1 = "Update T_Categori set f_코드 = '" & f2_Cate002 & "'" & "where f_소속 = '주소록' and f_이름 = '" & strField03.Replace("'", "''") & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        '주소록 테이블의 카테고리항목 업로드
                        f2_Sql1 = "Update T_Juso set f_그룹 = '" & f2_Cate002 & "'" & "where f_그룹 = '" & f2_Cate001.Replace("'", "''") & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        ' The old copy's address rows receive the full "j" code, not just the
                        ' number, because step 009 copies db그룹코드 into f_그룹 without changes.
                        f2_Sql1 = "Update T_Juso set db그룹코드 = '" & f2_Cate002 & "'" & "where db그룹코드= '" & UCase(strField02).Replace("'", "''") & "'"
                        f2_db.ExecuteNonQuery(f2_Sql1)
                    Else
                        f1_Reader1 = f1_db.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If f1_Reader1.Read = True Then
                            f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_카테고리증가값")) + 1))
                            f2_Cate002 = "j" & f2_Cnt001
                        Else
                            f2_Cate002 = "j1"
                        End If
                        f1_Reader1.Close()
                        f2_Sql1 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(f2_Cnt001)) & "'"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        ' A new group is inserted with filter "1". Then the old copy's address
                        ' rows are pointed at its code, as in the other branch.
                        f2_Sql1 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)" & "values " & _
                              "('" & strField01 & "','" & f2_Cate002 & "','" & strField03.Replace("'", "''") & "','" & strField04 & "'" & ")"
                        f1_db.ExecuteNonQuery(f2_Sql1)
                        f2_Sql1 = "Update T_Juso set db그룹코드 = '" & f2_Cate002 & "'" & "where db그룹코드= '" & UCase(strField02).Replace("'", "''") & "'"
                        f2_db.ExecuteNonQuery(f2_Sql1)
                    End If
                    f2_Reader1.Close()
                Loop
                f1_Reader.Close()

                '009 : 주소록
                f1_Reader = f2_db.ExecuteReader("Select * from T_Juso order by db입력일자")
                Do Until f1_Reader.Read = False
                    ' db그룹코드 already holds the code assigned in step 008. A null code falls back
                    ' to "j1".
                    strField01 = If(IsDBNull(f1_Reader("db그룹코드")) = True, "j1", Trim(f1_Reader("db그룹코드")))
                    strField02 = If(IsDBNull(f1_Reader("db입력일자")) = True, "20080101", Trim(f1_Reader("db입력일자")))
                    strField03 = If(IsDBNull(f1_Reader("db성명")) = True, "", Trim(f1_Reader("db성명")))
                    ' Each text field that follows goes through the same probe: a count query on
                    ' the old copy using the value. When that query throws, the last character of
                    ' the value is dropped before it is inserted.
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField03.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField03 = Strings.Left(strField03, Len(strField03) - 1)
                    End Try
                    strField04 = If(IsDBNull(f1_Reader("db직책")) = True, "", Trim(f1_Reader("db직책")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField04.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField04 = Strings.Left(strField04, Len(strField04) - 1)
                    End Try
                    strField05 = If(IsDBNull(f1_Reader("db회사")) = True, "", Trim(f1_Reader("db회사")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField05.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField05 = Strings.Left(strField05, Len(strField05) - 1)
                    End Try
                    strField06 = If(IsDBNull(f1_Reader("db회사전화")) = True, "", Trim(f1_Reader("db회사전화")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField06.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField06 = Strings.Left(strField06, Len(strField06) - 1)
                    End Try
                    strField07 = If(IsDBNull(f1_Reader("db자택전화")) = True, "", Trim(f1_Reader("db자택전화")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField07.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField07 = Strings.Left(strField07, Len(strField07) - 1)
                    End Try
                    strField08 = If(IsDBNull(f1_Reader("db휴대폰")) = True, "", Trim(f1_Reader("db휴대폰")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField08.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField08 = Strings.Left(strField08, Len(strField08) - 1)
                    End Try
                    strField09 = If(IsDBNull(f1_Reader("db팩스")) = True, "", Trim(f1_Reader("db팩스")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField09.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField09 = Strings.Left(strField09, Len(strField09) - 1)
                    End Try
                    strField10 = If(IsDBNull(f1_Reader("db홈페이지")) = True, "", Trim(f1_Reader("db홈페이지")))

                    strField11 = If(IsDBNull(f1_Reader("db이메일")) = True, "", Trim(f1_Reader("db이메일")))
                    strField12 = If(IsDBNull(f1_Reader("db생일")) = True, "", Trim(f1_Reader("db생일")))
                    strField13 = If(IsDBNull(f1_Reader("db기념일")) = True, "", Trim(f1_Reader("db기념일")))
                    strField14 = If(IsDBNull(f1_Reader("db생일음력")) = True, "0", Trim(f1_Reader("db생일음력")))
                    strField15 = If(IsDBNull(f1_Reader("db기념일음력")) = True, "0", Trim(f1_Reader("db기념일음력")))
                    If IsDBNull(f1_Reader("db우편라벨위치")) = True Then
                        strField16 = "0"
                    Else
                        strField16 = Trim(f1_Reader("db우편라벨위치"))
                    End If
                    ' Any label-position value other than "1", including blank, is stored as "0".
                    If strField16 <> "1" Then strField16 = "0"
                    If IsDBNull(f1_Reader("db호칭")) = True Then
                        strField17 = ""
                    Else
                        strField17 = Trim(f1_Reader("db호칭"))
                    End If
                    strField18 = If(IsDBNull(f1_Reader("db회사우편")) = True, "", Trim(f1_Reader("db회사우편")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField18.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField18 = Strings.Left(strField18, Len(strField18) - 1)
                    End Try
                    strField19 = If(IsDBNull(f1_Reader("db회사주소")) = True, "", Trim(f1_Reader("db회사주소")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField19.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField19 = Strings.Left(strField19, Len(strField19) - 1)
                    End Try
                    strField20 = If(IsDBNull(f1_Reader("db회사주소2")) = True, "", Trim(f1_Reader("db회사주소2")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField20.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField20 = Strings.Left(strField20, Len(strField20) - 1)
                    End Try
                    ' Company addresses longer than 80 characters are split. For a 95-character
                    ' address, the first 80 stay in 주소1, and the last 15 plus a space are put in
                    ' front of 주소2.
                    If Len(strField19) > 80 Then
                        strField20 = Strings.Right(strField19, Len(strField19) - 80) & " " & strField20
                        strField19 = Strings.Left(strField19, 80)
                    End If
                    strField21 = If(IsDBNull(f1_Reader("db자택우편")) = True, "", Trim(f1_Reader("db자택우편")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField21.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField21 = Strings.Left(strField21, Len(strField21) - 1)
                    End Try
                    strField22 = If(IsDBNull(f1_Reader("db자택주소")) = True, "", Trim(f1_Reader("db자택주소")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField22.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField22 = Strings.Left(strField22, Len(strField22) - 1)
                    End Try
                    strField23 = If(IsDBNull(f1_Reader("db자택주소2")) = True, "", Trim(f1_Reader("db자택주소2")))
                    Try
                        f2_Sql1 = "Select count(id) from T_Juso where db회사주소 = '" & strField23.Replace("'", "''") & "'"
                        f2_Count = CInt(f2_db.ExecuteScalar(f2_Sql1))
                    Catch ex As Exception
                        strField23 = Strings.Left(strField23, Len(strField23) - 1)
                    End Try
                    ' Home addresses are split at 80 characters in the same way as company
                    ' addresses.
                    If Len(strField22) > 80 Then
                        strField23 = Strings.Right(strField22, Len(strField22) - 80) & " " & strField23
                        strField22 = Strings.Left(strField22, 80)
                    End If
                    If IsDBNull(f1_Reader("db사용자정의1")) = True Then
                        strField24 = ""
                    Else
                        strField24 = Trim(f1_Reader("db사용자정의1"))
                    End If
                    If IsDBNull(f1_Reader("db사용자정의2")) = True Then
                        strField25 = ""
                    Else
                        strField25 = Trim(f1_Reader("db사용자정의2"))
                    End If
                    If IsDBNull(f1_Reader("db메모")) = True Then
                        strField26 = ""
                    Else
                        strField26 = Trim(f1_Reader("db메모"))
                    End If
                    If IsDBNull(f1_Reader("db특기연결1")) = True Then
                        strField27 = ""
                    Else
                        strField27 = Trim(f1_Reader("db특기연결1"))
                    End If
                    If IsDBNull(f1_Reader("db특기연결2")) = True Then
                        strField28 = ""
                    Else
                        strField28 = Trim(f1_Reader("db특기연결2"))
                    End If
                    Lbl진행.Text = "잠시 기다려주세요....    주소록 테이블 작업중 : " & strField03
                    Application.DoEvents()
                    ' Mapping: 수정일 is a fixed literal, 부서 is empty, and 라벨인쇄회사 takes the label
                    ' position. 라벨인쇄존칭 takes the title of address, 주소전환회사 is "1", 사용자1 and 사용자2
                    ' come from the two user fields, and 사용자3 to 사용자6 and 사진주소 are empty.
                    f2_Sql1 = "insert into T_Juso (" & _
                           "f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서," & _
                           "f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력," & _
                           "f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사," & _
                           "f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2," & _
                           "f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6," & _
                           "f_메모,f_특기연결1,f_특기연결2,f_사진주소)" & "values " & _
                           "('" & strField01.Replace("'", "''") & "','" & strField02.Replace("'", "''") & "','" & "20080101" & "','" & strField03.Replace("'", "''") & "','" & _
                            strField04.Replace("'", "''") & "','" & strField05.Replace("'", "''") & "','" & "" & "','" & strField06.Replace("'", "''") & "','" & _
                            strField07.Replace("'", "''") & "','" & strField08.Replace("'", "''") & "','" & strField09.Replace("'", "''") & "','" & strField10.Replace("'", "''") & "','" & _
                            strField11.Replace("'", "''") & "','" & strField12.Replace("'", "''") & "','" & strField13.Replace("'", "''") & "','" & strField14.Replace("'", "''") & "','" & _
                            strField15.Replace("'", "''") & "','" & strField16.Replace("'", "''") & "','" & strField17.Replace("'", "''") & "','" & _
                            "1" & "','" & strField18.Replace("'", "''") & "','" & strField19.Replace("'", "''") & "','" & strField20.Replace("'", "''") & "','" & _
                            strField21.Replace("'", "''") & "','" & strField22.Replace("'", "''") & "','" & strField23.Replace("'", "''") & "','" & _
                            strField24.Replace("'", "''") & "','" & strField25.Replace("'", "''") & "','" & "" & "','" & "" & "','" & "" & "','" & "" & "','" & _
                            strField26.Replace("'", "''") & "','" & strField27.Replace("'", "''") & "','" & strField28.Replace("'", "''") & "','" & "" & "'" & ")"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()

                ' Raises the memo-code counter to at least 1000 before memo folders take codes
                ' from it. Example: a stored 12 gives "13", which is below 1000, so the counter is
                ' set to 1000 and the first folder becomes "M1001".
                f1_Reader1 = f1_db.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption") '주소록의 메모코드 번호를 1000으로 한다.
                If f1_Reader1.Read = True Then
                    f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_메모코드증가번호")) + 1))
                    If f2_Cnt001 < 1000 Then
                        Sql1 = "Update T_JusoOption set f_메모코드증가번호 = '" & "1000" & "'"
                        f1_db.ExecuteNonQuery(Sql1)
                    End If
                End If
                f1_Reader1.Close()

                '010 메모철
                f1_Reader = f2_db.ExecuteReader("Select * from T_Memochul")

                ' This first pass over T_Memochul writes only to the old copy. It gives each
                ' folder a new "M" code and moves parent references and memos to it, so steps 011
                ' and 012 read the new codes.
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("dbMemochulCode")) = True, "", Trim(f1_Reader("dbMemochulCode")))
                    strField02 = If(IsDBNull(f1_Reader("dbMemochulTitle")) = True, "t1", Trim(f1_Reader("dbMemochulTitle")))
                    ' Some old files lack db상위그룹 or dbmemochulbonmun. Reading a missing column
                    ' throws, and the field falls back to "0" or empty instead.
                    Try
                        strField03 = If(IsDBNull(f1_Reader("db상위그룹")) = True, "", Trim(f1_Reader("db상위그룹")))
                    Catch ex As Exception
                        strField03 = "0"
                    End Try
                    Try
                        strField04 = If(IsDBNull(f1_Reader("dbmemochulbonmun")) = True, "", Trim(f1_Reader("dbmemochulbonmun")))
                    Catch ex As Exception
                        strField04 = ""
                    End Try
                    Lbl진행.Text = "잠시 기다려주세요....    메모그룹 명 작업중 : " & strField02
                    Application.DoEvents()
                    f1_Reader1 = f1_db.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption") '주소록의 메모코드번호를 찾고 1000번 이상
                    If f1_Reader1.Read = True Then
                        f2_Cnt001 = Trim(Str(Val(f1_Reader1("f_메모코드증가번호")) + 1))
                        f2_Cate002 = "M" & f2_Cnt001
                    End If
                    f1_Reader1.Close()
                    f2_Sql1 = "Update T_JusoOption set f_메모코드증가번호 = '" & f2_Cnt001 & "'"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                    ' The rename happens while f1_Reader is still reading the same table on the
                    ' same connection.
                    f2_Sql1 = "Update T_Memochul set dbMemochulCode = '" & f2_Cate002 & "'" & "where dbMemochulCode = '" & strField01.Replace("'", "''") & "'"
                    f2_db.ExecuteNonQuery(f2_Sql1)
                    ' Sub-folders that referenced the old code now point at the new one. The Try
                    ' covers files without a db상위그룹 column.
                    Try
                        f2_Sql1 = "Update T_Memochul set db상위그룹 = '" & f2_Cate002 & "'" & "where db상위그룹 = '" & strField01.Replace("'", "''") & "'"
                        f2_db.ExecuteNonQuery(f2_Sql1)
                    Catch ex As Exception
                    End Try
                    ' Memos follow their folder to the new code, so step 012 inserts them under
                    ' it.
                    f2_Sql1 = "Update T_Memo set dbMemochulcode = '" & f2_Cate002 & "'" & "where dbMemochulcode = '" & strField01.Replace("'", "''") & "'"
                    f2_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()

                '011 메모철
                f1_Reader = f2_db.ExecuteReader("Select * from T_Memochul") '주소록에서 메모철 찾고
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("dbMemochulCode")) = True, "", Trim(f1_Reader("dbMemochulCode")))
                    strField02 = If(IsDBNull(f1_Reader("dbMemochulTitle")) = True, "t1", Trim(f1_Reader("dbMemochulTitle")))

                    Try
                        strField03 = If(IsDBNull(f1_Reader("db상위그룹")) = True, "", Trim(f1_Reader("db상위그룹")))
                    Catch ex As Exception 'db상위그룹항목이 없는 경우가 있을 수 있다.  새로운 db
                        strField03 = "0"
                    End Try
                    Try
                        strField04 = If(IsDBNull(f1_Reader("dbmemochulbonmun")) = True, "", Trim(f1_Reader("dbmemochulbonmun")))
                    Catch ex As Exception 'dbmemochulbonmun항목이 없는 경우가 있을 수 있다.  새로운 db
                        strField04 = ""
                    End Try
                    Lbl진행.Text = "잠시 기다려주세요....    메모그룹 작업중 : " & strField02
                    Application.DoEvents()
                    f2_Sql1 = "insert into T_Memochul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용)" & "values " & _
                             "('" & strField01.Replace("'", "''") & "','" & strField02.Replace("'", "''") & "','" & strField03.Replace("'", "''") & "','" & strField04.Replace("'", "''") & "')"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()

                '012 : 메모관리
                f1_Reader = f2_db.ExecuteReader("Select * from T_Memo")
                Do Until f1_Reader.Read = False
                    strField01 = If(IsDBNull(f1_Reader("dbTitle")) = True, "", Trim(f1_Reader("dbTitle")))
                    strField02 = If(IsDBNull(f1_Reader("dbMemochulcode")) = True, "", Trim(f1_Reader("dbMemochulcode")))
                    Try
                        strField03 = If(IsDBNull(f1_Reader("dbrtf")) = True, "0", Trim(f1_Reader("dbrtf")))
                        If strField03 = "1" Then
                            Me.rtxtMemo.Rtf = If(IsDBNull(f1_Reader("dbbonmun")) = True, "", Trim(f1_Reader("dbbonmun")))
                        Else
                            Me.rtxtMemo.Text = If(IsDBNull(f1_Reader("dbbonmun")) = True, "", Trim(f1_Reader("dbbonmun")))
                        End If
                    Catch ex As Exception
                        Me.rtxtMemo.Text = If(IsDBNull(f1_Reader("dbbonmun")) = True, "", Trim(f1_Reader("dbbonmun")))
                    End Try
                    ' Entry and edit stamps are both today's midnight, built as in the to-do step.
                    strField04 = Format(Now.Date.Year, "0000")
                    strField04 = strField04 & Format(Now.Date.Month, "00")
                    strField04 = strField04 & Format(Now.Date.Day, "00")
                    strField04 = strField04 & Format(Now.Date.Hour, "00")
                    strField04 = strField04 & Format(Now.Date.Minute, "00")
                    strField04 = strField04 & Format(Now.Date.Second, "00")
                    Lbl진행.Text = "잠시 기다려주세요....    메모관리 테이블 작업중 : " & strField01
                    Application.DoEvents()
                    ' f_본문 gets the control's RTF and f_본문텍스트 its plain text, both trimmed. f_비밀글
                    ' is "0".
                    f2_Sql1 = "insert into T_Memo (f_제목,f_본문,f_본문텍스트,f_메모철코드,f_입력일,f_수정일,f_비밀글)" & "values " & _
                             "('" & strField01.Replace("'", "''") & "','" & Me.rtxtMemo.Rtf.Trim.Replace("'", "''") & "','" & Me.rtxtMemo.Text.Trim.Replace("'", "''") & "','" & strField02.Replace("'", "''") & "','" & strField04 & "','" & strField04 & "','" & "0" & "')"
                    f1_db.ExecuteNonQuery(f2_Sql1)
                Loop
                f1_Reader.Close()

                Lbl진행.Text = "작업이 성공적으로 끝났습니다."

                ' Both connections are closed so all writes to the working copy are finished
                ' before it is copied.
                f1_db.Close()
                f2_db.Close()
                f2_Chk = False

                ' The working copy overwrites the live database at DbFile_Path. Only the success
                ' path reaches this copy, so an import that fails before it leaves the live file
                ' as it was.
                Dim f3_Db_Backup_Path As String = My.Application.Info.DirectoryPath & "\zfs30909.mdb"
                Db_Backup_Path = DbFile_Path
                File.Copy(f3_Db_Backup_Path, Db_Backup_Path, True)
                ' Reopens the main connection on the freshly copied file before the refresh calls
                ' below read from it.
                If Db_Open_Plag = False Then DbOpen()
                Cursor = Cursors.Default
                MsgBox("2.7버전 자료 가져오기가 완료되었습니다.", , )

                '자료 가져오기가 완료되면 프로그램 상태를 다시서치하고 조회한다.
                FrmMain.Grd오늘알람조회()
                ' When no MDI child is active, ?. gives Nothing, none of the name comparisons
                ' match and no view is reloaded.
                Dim f_name_inChild As Form = FrmMain.ActiveMdiChild
                If f_name_inChild?.Name = "FrmDaily" Then '매일의일정
                    FrmDaily.Grd할일조회()
                    FrmDaily.Grd추진사항조회()
                    FrmDaily.Grd특기사항조회()
                    FrmDaily.DayMemo조회()
                    FrmDaily.MonthMemo조회()
                    ' The daily view's background worker is started again after its grids are
                    ' reloaded.
                    FrmDaily.BackgroundWorker2.RunWorkerAsync()
                ElseIf f_name_inChild?.Name = "FrmMonthly" Then '월간계획
                    Call FrmMonthly.Calender_build(FrmMonthly.DtpMdate.Value.Year, FrmMonthly.DtpMdate.Value.Month, FrmMonthly.DtpMdate.Value.Day)
                ElseIf f_name_inChild?.Name = "FrmWeekly" Then '주간계획
                    Call FrmWeekly.Calender_build()
                ElseIf f_name_inChild?.Name = "frmFind" Then '통합검색
                    Call frmFind.Grd통합검색()
                End If
                ' The import form closes only after a successful run. The failure handlers leave
                ' it open with the message in Lbl진행.
                Me.Close()

            Catch ex As Exception
                ' The inner handler runs when a step fails after the copies. f2_db is Nothing if
                ' its construction failed. f1_db always exists by this point.
                Cursor = Cursors.Default
                If f2_db IsNot Nothing Then f2_db.Close()
                f1_db.Close()
                If Db_Open_Plag = False Then DbOpen()
                Lbl진행.Text = "가져오기 작업을 정상적으로 실행하지 못했습니다."
                ' Shows Err.Number and the exception message, with the form's title as the
                ' caption.
                MsgBox(Err.Number & " " & ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        Catch ex As Exception
            ' The outer handler covers failures before f2_db exists, such as the backup copies.
            ' f1_db is Nothing if the failure came before its construction.
            Cursor = Cursors.Default
            If f1_db IsNot Nothing Then f1_db.Close()
            If Db_Open_Plag = False Then DbOpen()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
End Class
