' Permanently removes every soft-deleted row (f_삭제여부 not '0') from the task, to-do, memo, address
' and holiday tables, clearing dependent rows in T_Halalarm, T_Link, T_TaskJuso and T_Holiday
' first. After the purge it refreshes the grid and the count label, then calls CompactRepair and
' Save_DateHourUpdate. Menu items and buttons share the same restore, delete and purge routines.
' Column widths are set as fractions of the grid width once the form is shown and on each splitter
' move. The shared flag GrdSelectChangeStop keeps BonmunLoad from running while the purge rebuilds
' the grid.
Imports FreeScheduler.clsUTIL
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class FrmRecycle
    Inherits System.Windows.Forms.Form


    Public Sub Sub휴지통비우기()
        Dim Reader As OleDb.OleDbDataReader
        Dim strSql As String
        Dim SanghoCode As String
        Dim str연결2 As String = ""
        Dim str연결3 As String = ""

        Try

            ' With no rows in the grid, the routine exits before the confirmation prompt.
            If GrdRecycle.Rows.Count.ToString = 0 Then
                Exit Sub
            End If

            If MsgBox("휴지통에 있는 모든 항목을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?",
                      MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제") = MsgBoxResult.No Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' Selection events fire while rows vanish from the grid, so this flag mutes them;
            ' Finally clears it even when a delete fails.
            GrdSelectChangeStop = True

            ' Ids are read before the parent delete, because child rows are found by these ids and
            ' would be orphaned if T_Task were cleared first.
            Reader = db.ExecuteReader("Select f_id from T_Task where f_삭제여부 <> '0'")
            Do While Reader.Read
                SanghoCode = Reader("f_id")

                strSql = "delete from T_Halalarm where str(f_일정코드) = '" & Str(SanghoCode) & "'"
                db.ExecuteNonQuery(strSql)

                ' T_Link holds links for several owners, so f_구분 limits the delete to schedule
                ' rows; to-do links are removed below with '추진'.
                strSql = "delete from T_Link where str(f_코드) = '" & Str(SanghoCode) & "' and f_구분 = '일정'"
                db.ExecuteNonQuery(strSql)

                strSql = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(SanghoCode) & "' and f_구분 = '일정'"
                db.ExecuteNonQuery(strSql)
            Loop
            Reader.Close()

            strSql = "delete from T_Task where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            Reader = db.ExecuteReader("Select f_id from T_TodoTask where f_삭제여부 <> '0'")
            Do While Reader.Read
                SanghoCode = Reader("f_id")

                strSql = "delete from T_Link where str(f_코드) = '" & Str(SanghoCode) & "' and f_구분 = '추진'"
                db.ExecuteNonQuery(strSql)
            Loop
            Reader.Close()

            strSql = "delete from T_Todotask where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            strSql = "delete from T_Daymemo where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            strSql = "delete from T_Monthmemo where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            'Relate 관련항목이 일정인 경우 영구삭제
            Reader = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where f_삭제여부 <> '0'")
            Do While Reader.Read
                ' Blank link values are skipped so that holidays whose link field is empty are not
                ' deleted; single quotes are doubled so the value stays inside the SQL literal.
                str연결2 = Trim(Reader("f_특기연결1"))
                str연결3 = Trim(Reader("f_특기연결2"))
                If str연결2 <> "" Then
                    strSql = "delete from T_Holiday where f_특기연결1 = '" & Replace(str연결2, "'", "''") & "'"
                    db.ExecuteNonQuery(strSql)
                End If
                If str연결3 <> "" Then
                    strSql = "delete from T_Holiday where f_특기연결2 = '" & Replace(str연결3, "'", "''") & "'"
                    db.ExecuteNonQuery(strSql)
                End If
            Loop
            Reader.Close()

            ' T_Juso is deleted only after the loop, since its link fields select the holidays to
            ' remove.
            strSql = "delete from T_Juso where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            strSql = "delete from T_Holiday where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            strSql = "delete from T_Memo where f_삭제여부 <> '0'"
            db.ExecuteNonQuery(strSql)

            GrdRecycle조회()

            ' The label is recomputed from the database rather than assumed to be zero.
            Dim lng건수 As Integer = TotGunsu조회()
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & lng건수

            ' Reached only if every delete succeeded, because any exception jumps to Catch.
            CompactRepair()
            Save_DateHourUpdate()
        Catch ex As Exception
            ' Deletes already executed stay in effect, because the statements run one by one
            ' without a transaction.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            Me.Cursor = Cursors.Default
            GrdSelectChangeStop = False
        End Try
    End Sub


    ''' <summary>
    ''' Each menu item and its matching button call the same routine, so behaviour changes belong in
    ''' sub복원, Sub삭제 or Sub휴지통비우기.
    ''' </summary>
    Private Sub Mnu복원_Click(sender As Object, e As EventArgs) Handles Mnu복원.Click
        sub복원()
    End Sub

    Private Sub Mnu삭제_Click(sender As Object, e As EventArgs) Handles Mnu삭제.Click
        Sub삭제()
    End Sub

    Private Sub btn복원_Click(sender As Object, e As EventArgs) Handles btn복원.Click
        sub복원()
    End Sub


    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Sub삭제()
    End Sub

    Private Sub Mnu휴지통비우기_Click(sender As Object, e As EventArgs) Handles Mnu휴지통비우기.Click
        Sub휴지통비우기()
    End Sub

    Private Sub btnAllDel_Click(sender As Object, e As EventArgs) Handles btnAllDel.Click
        Sub휴지통비우기()
    End Sub

    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles Spc1.SplitterMoved
        Try
            ' Splitter moves that occur before Shown sets the flag are ignored.
            If Not iM폼완전실행이후 Then Return

            grd칼럼조정()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Public Sub grd칼럼조정()
        With GrdRecycle
            ' Each width is the grid width times a fraction, so a 0.1 fraction on an 800 px grid
            ' gives an 80 px column.
            .Columns(sht항목종류칼럼위치).Width = .Width * sng항목종류칼럼넓이
            .Columns(sht삭제일자칼럼위치).Width = .Width * sng삭제일자칼럼넓이
            .Columns(sht카테고리칼럼위치).Width = .Width * sng카테고리칼럼넓이
            .Columns(sht항목일자칼럼위치).Width = .Width * sng항목일자칼럼넓이
            .Columns(sht내용칼럼위치).Width = .Width * sng내용칼럼넓이
            .Columns(sht항목1칼럼위치).Width = .Width * sng항목1칼럼넓이
            .Columns(sht항목2칼럼위치).Width = .Width * sng항목2칼럼넓이
            .Columns(sht항목3칼럼위치).Width = .Width * sng항목3칼럼넓이
        End With

        ' txt22 stretches to the panel edge less lbl1.Left and a 10 px margin, and lbl종류 sits 20
        ' px right of the grid.
        txt22.Width = pnlBonmun.Width - lbl1.Left - 10
        lbl종류.Left = GrdRecycle.Left + GrdRecycle.Width + 20
    End Sub

    Private Sub FrmRecycle_MaximumSizeChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub FrmRecycle_ResizeEnd(sender As Object, e As EventArgs)
    End Sub

    Private Sub FrmRecycle_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Setting the flag here lets later splitter moves resize the columns.
        iM폼완전실행이후 = True
        grd칼럼조정()
    End Sub


    Private Sub GrdRecycle_SelectionChanged(sender As Object, e As EventArgs) Handles GrdRecycle.SelectionChanged
        '휴지통이 전부 삭제된 경우 오류 때문에 추가
        If GrdSelectChangeStop = True Then Exit Sub

        ' Each selection change reloads the detail pane for the newly selected row.
        BonmunLoad()
    End Sub
End Class
