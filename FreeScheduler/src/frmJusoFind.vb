''' <summary>
''' Searches the address-book table T_Juso with the criteria entered in this dialog and puts the
''' matching rows into frmJusoMain.GrdJuso. On load, the group combo is filled from T_Categori, and
''' the field captions, borders and colours are read from T_JusoName. btnFind_Click checks the date
''' ranges and then runs Find양력일자검색, which clears the grid and adds matches with lunar flag '0' on
''' each checked date. When a date box is checked, it also runs Find음력일자검색, which appends matches
''' flagged '1'. It then sorts the grid by its first visible column and calls
''' frmJusoMain.Grd검색후본문조회. Both searches share the db object, the Db_Open_Plag flag and the main
''' form's grid.
''' </summary>
Public Class frmJusoFind
    ''' <summary>
    ''' Fills the group combo from T_Categori rows whose f_소속 is '주소록', sorted by f_이름. "그룹전체" is
    ''' always at index 0, and every search tests SelectedIndex = 0 to mean no group filter.
    ''' </summary>
    Public Sub cmb그룹조회()
        '--------------- 종류 컴보 데이터 읽어오기 ----------------
        Dim DbReader As OleDb.OleDbDataReader
        ' The shared connection is opened only when Db_Open_Plag shows it is closed.
        If Not Db_Open_Plag Then DbOpen()
        ' Only categories whose f_소속 is '주소록' belong to the address book, so other kinds of
        ' category never reach the combo. The order by f_이름 fixes the item order. Find양력일자검색
        ' copies the selected index to frmJusoMain.Cmb조회그룹, and that copy lines up only if the
        ' main combo lists the same names in the same order.
        DbReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        ' Clearing first means that a second call rebuilds the list instead of appending
        ' duplicates after the old entries.
        cmb그룹.Items.Clear()
        ' The fixed entry is added before the loop, so the category names start at index 1. The
        ' searches look the chosen group up again by cmb그룹.Text rather than by its position.
        cmb그룹.Items.Add("그룹전체")
        ' One item is added for each category row, in query order. An empty result leaves only
        ' "그룹전체", so every search then runs without a group filter.
        Do While DbReader.Read
            ' Each item is the raw f_이름 field value. Its text is what cmb그룹.Text later returns and
            ' what the searches send back to T_Categori to find the group code, so the lookup
            ' matches only names equal to the stored value.
            cmb그룹.Items.Add(DbReader("f_이름"))
        Loop
        ' The reader is closed before frm이름색깔로드 and the searches issue their own queries through
        ' db.
        DbReader.Close()
        ' Selecting index 0 makes the dialog start with no group filter.
        cmb그룹.SelectedIndex = 0
        cmb그룹.Tag = "j0"
    End Sub

    Private Sub frmJusoFind_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Dispose runs while the form is closing, so this instance cannot be shown again. The
        ' Cancel button, Esc and the close after a successful search all pass through here.
        Dispose()
    End Sub

    ''' <summary>
    ''' Both the combo and the label appearance are set before the dialog is first shown, so the
    ''' first search already sees the all-groups entry selected.
    ''' </summary>
    Private Sub frmJusoFind_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' cmb그룹조회 runs first and opens the shared connection when Db_Open_Plag is false. frm이름색깔로드
        ' repeats the same check, so the connection is open for both calls.
        cmb그룹조회()
        ' The captions loaded here also feed the range-error messages in btnFind_Click, which
        ' start with Lbl생일.Text or Lbl기념일.Text.
        frm이름색깔로드()
    End Sub

    ''' <summary>
    ''' The pickers start disabled in the designer and follow this box. The Checked state, not
    ''' Enabled, decides whether the birthday range is applied.
    ''' </summary>
    Private Sub chk생일_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk생일.CheckedChanged
        If chk생일.Checked Then
            dtp생일1.Enabled = True
            dtp생일2.Enabled = True
        Else
            ' Unchecking only locks the pickers, and their values are kept. Find양력일자검색 still
            ' formats them into bound strings, but the query shapes it picks for an unchecked date
            ' leave those strings out.
            dtp생일1.Enabled = False
            dtp생일2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The anniversary pickers follow their box the same way; only chk기념일.Checked is tested by the
    ''' searches.
    ''' </summary>
    Private Sub chk기념일_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk기념일.CheckedChanged
        If chk기념일.Checked Then
            dtp기념일1.Enabled = True
            dtp기념일2.Enabled = True
        Else
            ' As with birthdays, unchecked anniversary pickers keep their values. Find음력일자검색 skips
            ' their conversion and year check entirely when chk기념일 is unchecked.
            dtp기념일1.Enabled = False
            dtp기념일2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' btnCancel is also the form's CancelButton with DialogResult Cancel, so Esc reaches the same
    ''' close.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Close raises FormClosing, and the handler above then disposes the form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a '…' SQL literal, and trims surrounding
    ''' spaces. For example, " it's " becomes "it''s".
    ''' </summary>
    Private Function Sql값(ByVal 값 As String) As String
        ' Used for every free-text criterion except the memo box, whose queries apply the same
        ' Replace and Trim inline. The result goes between '% and %' in a LIKE pattern, so the
        ' text kim becomes '%kim%' and matches anywhere in the column.
        Return Trim(Replace(값, "'", "''"))
    End Function

    ''' <summary>
    ''' Runs the whole search in a fixed order: range checks, the solar query, the lunar query when
    ''' a date is checked, sorting, and the main form refresh. Both search methods write straight
    ''' into frmJusoMain.GrdJuso. This handler only decides which of them run and what happens
    ''' afterwards.
    ''' </summary>
    Private Sub btnFind_Click(sender As System.Object, e As System.EventArgs) Handles btnFind.Click
        ' The outer Try spans validation, both searches, sorting and closing. An exception
        ' anywhere in them ends the click with a message instead of an unhandled error.
        Try
            ' Value.Date drops the time of day, so a start and end on the same day always pass.
            ' The range is checked only when its box is checked; unchecked pickers are not used by
            ' the searches.
            If chk생일.Checked = True And dtp생일1.Value.Date > dtp생일2.Value.Date Then
                ' Example: with chk생일 checked, a start of 2024-05-10 and an end of 2024-05-01 give
                ' this message. The same dates pass with the box unchecked, because the And needs
                ' both sides true. The check compares whole dates, so a month-day range over the
                ' year end must be entered with a later end date, such as 2024-12-20 to
                ' 2025-01-10.
                MsgBox(Lbl생일.Text & "의 일자 시작이 끝보다 클 수 없습니다.")
                ' Leaving before either search runs means the grid still shows the previous
                ' results and the dialog stays open for correction.
                Exit Sub
            End If
            If chk기념일.Checked = True And dtp기념일1.Value.Date > dtp기념일2.Value.Date Then
                ' The same check is applied to the anniversary range. It runs only after the
                ' birthday range has passed, so one click shows at most one message.
                MsgBox(Lbl기념일.Text & "의 일자 시작이 끝보다 클 수 없습니다.")
                Exit Sub
            End If

            ' Order matters here. Find양력일자검색 resets the grid through GrdJuso초기화 before it adds
            ' rows, while Find음력일자검색 only appends. The lunar search must therefore run second, or
            ' its rows would be wiped. It runs only when a date box is checked. With no date box
            ' checked, the solar query has no calendar-flag condition and already returns every
            ' matching row.
            Me.Find양력일자검색()
            ' Either box is enough, because Find음력일자검색 handles birthdays and anniversaries in one
            ' query, choosing its shape from the same checkbox states.
            If chk생일.Checked = True Or chk기념일.Checked = True Then
                ' Find음력일자검색 appends to the grid without clearing it. The lunar rows therefore
                ' appear after the solar rows until the sort below reorders them.
                Me.Find음력일자검색()
            End If
            ' This inner Try separates sorting from searching. A sorting failure is swallowed
            ' here, while failures in the two searches above reach the outer Catch and keep the
            ' dialog open.
            Try
                '-------------------- 주소록 정렬을 위한 부분 ----------------------------
                Dim iCol, 빈틈수 As Int16
                ' 빈틈수 is given no value, so as an Int16 it starts at 0, the first display
                ' position. 정렬칼럼 is the fallback used when the loop finds no match.
                Dim 정렬칼럼 As Int16 = 0
                ' This finds the column shown first in display order. It walks columns 0–27, and
                ' each hidden column met at display position 빈틈수 moves the target one position
                ' along. If nothing matches, column 0 is sorted. The grid must have at least 28
                ' columns, or the index fails and the catch below skips sorting.
                For iCol = 0 To 27
                    ' Example: column 0 sits at display position 0 but is hidden, so 빈틈수 becomes
                    ' 1. Column 1 sits at position 1 and is visible, so 정렬칼럼 becomes 1 and the
                    ' loop ends. The grid is then sorted ascending on column 1.
                    If frmJusoMain.GrdJuso.Columns(iCol).DisplayIndex = 빈틈수 Then
                        If frmJusoMain.GrdJuso.Columns(iCol).Visible = True Then
                            정렬칼럼 = iCol
                            Exit For
                        Else
                            빈틈수 = 빈틈수 + 1
                        End If
                    End If
                Next iCol

                ' The With block serves only .HeaderCell below; the Sort call names the column in
                ' full.
                With frmJusoMain.GrdJuso.Columns(정렬칼럼)
                    ' The sort glyph is set by hand to match the ascending sort. Any error in
                    ' finding or sorting the column is ignored, so the search still finishes.
                    frmJusoMain.GrdJuso.Sort(frmJusoMain.GrdJuso.Columns(정렬칼럼), System.ComponentModel.ListSortDirection.Ascending)
                    .HeaderCell.SortGlyphDirection = SortOrder.Ascending
                End With
            Catch ex As Exception
            End Try
            ' Runs after the grid is filled and sorted.
            Call frmJusoMain.Grd검색후본문조회()

            ' The dialog closes only when the whole search succeeds.
            Me.Close()
        Catch ex As Exception
            ' On any error the message is shown and the dialog stays open. Rows added before the
            ' failure stay in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Runs first in every search. It resets and lays out the grid, turns the group choice into a
    ''' T_Categori code, and builds yyyyMMdd and MMdd bounds from the four pickers. It then picks
    ''' one of eight query shapes from the group, birthday and anniversary state and adds each
    ''' result row to frmJusoMain.GrdJuso. It takes no parameters and reads this form's controls
    ''' directly, so its result depends only on the dialog's current inputs.
    ''' </summary>
    Public Sub Find양력일자검색()
        ' The b… strings hold full yyyyMMdd bounds built from the solar picker values as they are.
        ' Unlike Find음력일자검색, no conversion is applied.
        Dim b생일날짜1, b생일날짜2, b기념일날짜1, b기념일날짜2 As String
        ' T생일끝1 and T생일시작2 close and reopen a month-day range: the first part runs from the start
        ' to T생일끝1, the second from T생일시작2 to the end. The 기념일 pair works the same way for
        ' anniversaries.
        Dim T생일끝1, T생일시작2, T기념일끝1, T기념일시작2 As String
        ' tmpSrc carries the group name of the row being added and is reset for every row.
        Dim tmpSrc As String = ""
        ' This reader serves the group-name lookup for each row and is opened and closed inside
        ' the read loop.
        Dim DbTorender이름 As OleDb.OleDbDataReader
        Dim db검색1 As OleDb.OleDbDataReader = db.ExecuteReader("Select f_코드 from T_Categori")
        ' Filled on both paths below, but concatenated only into the query branches that filter by
        ' group.
        Dim tmp그룹코드 As String

        ' Copying the index assumes frmJusoMain.Cmb조회그룹 lists the same groups in the same order as
        ' cmb그룹.
        frmJusoMain.Cmb조회그룹.SelectedIndex = cmb그룹.SelectedIndex

        ' Index 0 is the "그룹전체" entry added by cmb그룹조회. It means no group filter, so tmp그룹코드 stays
        ' "" and the queries without an f_그룹 condition are used.
        If cmb그룹.SelectedIndex = 0 Then
            tmp그룹코드 = ""
        Else
            ' The group is matched by its displayed name among the '주소록' categories, with quotes
            ' doubled by Sql값. If several categories share that name, the code from the first row
            ' the reader returns is used.
            db검색1 = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Sql값(cmb그룹.Text) & "'")
            If db검색1.Read Then
                ' Only the code string is kept. The result queries compare f_그룹 with it directly.
                tmp그룹코드 = db검색1("f_코드")
            Else
                ' When no category row has the selected name, a fixed placeholder code is used so
                ' the f_그룹 condition still gets a value.
                tmp그룹코드 = "ioioio"
            End If
            ' Closed before the grid reset and the main query, which opens another reader on db.
            db검색1.Close()
        End If


        '-------------------- grd에서 전체행 삭제 및 세로 칼럼 기본 세팅-----------
        Call frmJusoMain.GrdJuso초기화()
        ' The grid is reset and its columns are ordered and sized before any row is added below.
        Call frmJusoMain.GrdJuso칼럼순서조정()
        ' The column visibility set here is what the sort loop in btnFind_Click checks when it
        ' picks the first visible column.
        Call frmJusoMain.GrdJuso칼럼넓이와보이기()

        If Not Db_Open_Plag Then DbOpen()
        ' The year is concatenated without padding. DateTimePicker cannot go below 1753, so the
        ' year always has four digits and Mid(…, 5, 4) yields MMdd. For example, 2024-03-05 gives
        ' "20240305" and month-day "0305".
        b생일날짜1 = dtp생일1.Value.Year & Format(dtp생일1.Value.Month, "00") & Format(dtp생일1.Value.Day, "00")
        ' Example: an end picker of 2025-01-10 gives "20250110". These strings are built whether
        ' or not the boxes are checked; the query shapes for an unchecked date leave them out.
        b생일날짜2 = dtp생일2.Value.Year & Format(dtp생일2.Value.Month, "00") & Format(dtp생일2.Value.Day, "00")
        ' The anniversary bounds are built the same way from their own pickers, independent of the
        ' birthday ones.
        b기념일날짜1 = dtp기념일1.Value.Year & Format(dtp기념일1.Value.Month, "00") & Format(dtp기념일1.Value.Day, "00")
        b기념일날짜2 = dtp기념일2.Value.Year & Format(dtp기념일2.Value.Month, "00") & Format(dtp기념일2.Value.Day, "00")
        ' As in Find음력일자검색, a month-day range that crosses the year end is split in two: start
        ' to "1231", or "0101" to end. Otherwise both parts hold the same range.
        If Mid(b생일날짜1, 5, 4) > Mid(b생일날짜2, 5, 4) Then  '한해의 경계선을 넘어 설때
            ' Example: birthday 2024-12-20 to 2025-01-10 gives "1220" > "0110", so the query tests
            ' 1220–1231 or 0101–0110. A birthday on 12-25 or 01-05 matches, and one on 06-01 does
            ' not.
            T생일끝1 = "1231"
            T생일시작2 = "0101"
        Else
            ' No crossing, e.g. "0301" to "0415": T생일끝1 becomes the end and T생일시작2 the start, so
            ' both halves of the OR read 0301–0415 and the row matches exactly when one of them
            ' does.
            T생일끝1 = Mid(b생일날짜2, 5, 4)
            T생일시작2 = Mid(b생일날짜1, 5, 4)
        End If
        ' The anniversary split is computed on its own, so one range may cross the year end while
        ' the other does not.
        If Mid(b기념일날짜1, 5, 4) > Mid(b기념일날짜2, 5, 4) Then  '한해의 경계선을 넘어 설때
            T기념일끝1 = "1231"
            T기념일시작2 = "0101"
        Else
            T기념일끝1 = Mid(b기념일날짜2, 5, 4)
            T기념일시작2 = Mid(b기념일날짜1, 5, 4)
        End If

        ' All eight combinations of group / birthday / anniversary are covered, so db검색1 is always
        ' reassigned before the read loop. Only solar entries are taken: each checked date must
        ' have its lunar flag equal to '0'. With both boxes checked, a row must fall in both
        ' ranges and have both flags set to '0'.
        If cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            ' chk월일 switches every date condition in the chosen branch. Month-day mode ignores the
            ' year in both the stored value and the bounds, while the other mode compares whole
            ' dates including the year.
            If chk월일.Checked Then
                ' Month-day mode compares characters 5–8 as text. Zero padding makes text order
                ' match calendar order within one year; for example, "0305" < "1101". A row with
                ' an empty date yields an empty substring, which sorts before any bound, so it is
                ' excluded whenever that date is checked.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "((mid(f_생일,5,4) >= '" & Mid(b생일날짜1, 5, 4) & "' and mid(f_생일,5,4) <= '" & T생일끝1 & "') or (mid(f_생일,5,4) >= '" & T생일시작2 & "' and mid(f_생일,5,4) <= '" & Mid(b생일날짜2, 5, 4) & "')) and ((mid(f_기념일,5,4) >= '" & Mid(b기념일날짜1, 5, 4) & "' and mid(f_기념일,5,4) <= '" & T기념일끝1 & "') or (mid(f_기념일,5,4) >= '" & T기념일시작2 & "' and mid(f_기념일,5,4) <= '" & Mid(b기념일날짜2, 5, 4) & "')) and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Full yyyyMMdd strings are compared as text. This holds only because year, month
                ' and day are all fixed width.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            ' Birthday only. No anniversary range or anniversary flag is tested, so a row whose
            ' anniversary is stored as lunar can still be returned here if its birthday is flagged
            ' solar.
            If chk월일.Checked Then
                ' This is the same month-day birthday condition as in the first branch; only the
                ' anniversary parts are gone.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "((mid(f_생일,5,4) >= '" & Mid(b생일날짜1, 5, 4) & "' and mid(f_생일,5,4) <= '" & T생일끝1 & "') or (mid(f_생일,5,4) >= '" & T생일시작2 & "' and mid(f_생일,5,4) <= '" & Mid(b생일날짜2, 5, 4) & "')) and trim(f_생일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole-date mode: a birthday of "20240305" falls inside "20240301"–"20240331" but
                ' not inside "20250301"–"20250331", because the year is part of the compared text.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = False And chk기념일.Checked = False Then
            ' No group and no dates, so only the text filters and f_삭제여부 = '0' remain, and every
            ' query in both methods demands that flag. An empty text box gives the pattern '%%',
            ' which matches any non-null text, so blank boxes do not narrow the result. The one
            ' address box must appear in both address columns, because the two LIKE tests are
            ' joined with and, while the phone box may match any of the four phone columns.
            db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")

        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = False And chk기념일.Checked = False Then
            ' f_그룹 is compared with the code looked up from T_Categori, not with the name shown in
            ' the combo.
            db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")


        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            ' Group plus both dates: the group code condition leads the where clause, then both
            ' range conditions and both solar flags must hold.
            If chk월일.Checked Then
                ' Month-day variant of the grouped both-dates query. Each date column is tested
                ' against its own two split ranges, built above from T생일끝1/T생일시작2 and
                ' T기념일끝1/T기념일시작2.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "((mid(f_생일,5,4) >= '" & Mid(b생일날짜1, 5, 4) & "' and mid(f_생일,5,4) <= '" & T생일끝1 & "') or (mid(f_생일,5,4) >= '" & T생일시작2 & "' and mid(f_생일,5,4) <= '" & Mid(b생일날짜2, 5, 4) & "')) and ((mid(f_기념일,5,4) >= '" & Mid(b기념일날짜1, 5, 4) & "' and mid(f_기념일,5,4) <= '" & T기념일끝1 & "') or (mid(f_기념일,5,4) >= '" & T기념일시작2 & "' and mid(f_기념일,5,4) <= '" & Mid(b기념일날짜2, 5, 4) & "')) and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole-date variant. For example, with a birthday range of "20240101"–"20241231"
                ' and an anniversary range of "20200101"–"20201231", a row in the chosen group
                ' needs a birthday in 2024 and an anniversary in 2020, both flagged solar.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            ' Group and anniversary only; birthdays are not tested at all, neither their value nor
            ' their flag.
            If chk월일.Checked Then
                ' The anniversary condition here is the same split month-day test as in the
                ' ungrouped branches, with the group code added in front.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "((mid(f_기념일,5,4) >= '" & Mid(b기념일날짜1, 5, 4) & "' and mid(f_기념일,5,4) <= '" & T기념일끝1 & "') or (mid(f_기념일,5,4) >= '" & T기념일시작2 & "' and mid(f_기념일,5,4) <= '" & Mid(b기념일날짜2, 5, 4) & "')) and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole anniversary dates are compared between b기념일날짜1 and b기념일날짜2 inside the
                ' chosen group.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If

        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            ' Group and birthday only; the anniversary columns and flag are ignored.
            If chk월일.Checked Then
                ' The grouped birthday month-day test uses the same two ranges as the ungrouped
                ' one.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "((mid(f_생일,5,4) >= '" & Mid(b생일날짜1, 5, 4) & "' and mid(f_생일,5,4) <= '" & T생일끝1 & "') or (mid(f_생일,5,4) >= '" & T생일시작2 & "' and mid(f_생일,5,4) <= '" & Mid(b생일날짜2, 5, 4) & "')) and trim(f_생일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole birthday dates are compared inside the chosen group, with the solar flag
                ' required.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            ' This is the last of the eight branches: no group, anniversary only.
            If chk월일.Checked Then
                ' The anniversary month-day test is applied alone; a row with a lunar birthday
                ' still qualifies if its anniversary is solar and in range.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "((mid(f_기념일,5,4) >= '" & Mid(b기념일날짜1, 5, 4) & "' and mid(f_기념일,5,4) <= '" & T기념일끝1 & "') or (mid(f_기념일,5,4) >= '" & T기념일시작2 & "' and mid(f_기념일,5,4) <= '" & Mid(b기념일날짜2, 5, 4) & "')) and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' The whole-date anniversary range is applied with no group filter.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        End If

        ' The group name is fetched per row through ExecuteReader2 while db검색1 is still being
        ' read.
        Do While db검색1.Read
            ' The current row's f_그룹 value is pasted into the lookup, so each result row costs one
            ' extra query against T_Categori.
            DbTorender이름 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + db검색1("f_그룹") + "'")
            ' Reset per row, so a name found for an earlier row is never shown for a row whose
            ' lookup finds nothing.
            tmpSrc = ""
            ' When no '주소록' category has that code, the group cell stays empty.
            If DbTorender이름.Read Then tmpSrc = DbTorender이름("f_이름")
            ' Closed at once, so the next row's lookup can open a new reader.
            DbTorender이름.Close()
            Dim tmp생일, tmp기념일 As String
            ' Trim treats a date made only of spaces like an empty one, so it is shown blank
            ' instead of being cut into dotted pieces.
            If Trim(db검색1("f_생일")) = "" Then
                tmp생일 = ""
            Else
                ' A stored "20240305" is shown as "2024.03.05", with "(-)" appended when the row's
                ' lunar flag is not 0. A blank date is shown as "".
                tmp생일 = Mid(db검색1("f_생일"), 1, 4) & "." & Mid(db검색1("f_생일"), 5, 2) & "." & Mid(db검색1("f_생일"), 7, 2) & IIf(db검색1("f_생일음력") = 0, "", "(-)")
            End If
            ' Anniversaries are formatted the same way, with their own flag f_기념일음력 deciding the
            ' "(-)" suffix.
            If Trim(db검색1("f_기념일")) = "" Then
                tmp기념일 = ""
            Else
                tmp기념일 = Mid(db검색1("f_기념일"), 1, 4) & "." & Mid(db검색1("f_기념일"), 5, 2) & "." & Mid(db검색1("f_기념일"), 7, 2) & IIf(db검색1("f_기념일음력") = 0, "", "(-)")
            End If
            ' This flag brackets each Rows.Add and is cleared right after the row is in.
            frmJusoMain.GrdSelectChangeStop = True

            ' Values are positional and must follow GrdJuso's column order. f_id is first, the
            ' group name (tmpSrc) is fifth, and the two formatted dates are thirteenth and
            ' fourteenth.
            frmJusoMain.GrdJuso.Rows.Add(
                    db검색1("f_id"), db검색1("f_성명"), db검색1("f_휴대폰"), db검색1("f_회사명"), tmpSrc, db검색1("f_직책"), db검색1("f_부서"), db검색1("f_회사전화"), db검색1("f_자택전화"), db검색1("f_팩스"),
                    db검색1("f_홈페이지"), db검색1("f_이메일"), tmp생일, tmp기념일,
                    db검색1("f_회사우편"), db검색1("f_회사주소1"), db검색1("f_회사주소2"), db검색1("f_자택우편"), db검색1("f_자택주소1"), db검색1("f_자택주소2"), db검색1("f_사용자1"), db검색1("f_사용자2"), db검색1("f_사용자3"),
                    db검색1("f_사용자4"), db검색1("f_사용자5"), db검색1("f_사용자6"))

            frmJusoMain.GrdSelectChangeStop = False
        Loop
        ' Closing the result reader here lets Find음력일자검색 issue its own queries on db afterwards.
        db검색1.Close()
    End Sub
    ''' <summary>
    ''' Second half of a dated search, called by btnFind_Click only when a date box is checked. For
    ''' each checked date, it passes both picker values through fun양음변환 and formats what that call
    ''' leaves in 음력yy, 음력mm and 음력dd as yyyyMMdd bounds, splitting month-day ranges that cross the
    ''' year end. It then resolves the group code, chooses one of six query shapes and appends the
    ''' matching rows without clearing the grid.
    ''' </summary>
    Public Sub Find음력일자검색()
        ' The bounds start empty and are filled only for a checked date, which is the only case in
        ' which a query uses them.
        Dim b생일날짜1 As String = ""
        Dim b생일날짜2 As String = ""
        Dim b기념일날짜1 As String = ""
        Dim b기념일날짜2 As String = ""
        ' T검색일1, T검색일2, T기념일1 and T기념일2 are filled only in month-day mode for birthdays. In
        ' whole-date mode they stay empty, and no query reads them.
        Dim T검색일1 As String = ""
        Dim T검색일2 As String = ""

        Dim T기념일1 As String = ""
        Dim T기념일2 As String = ""

        Dim 윤달Flag As Boolean
        ' These are the working variables for fun양음변환: each is loaded with a picker's year, month
        ' and day before every call and read back after it.
        Dim 음력yy, 음력mm, 음력dd As Integer
        ' Holds the group name of the row being appended and is reset for each row.
        Dim tmpSrc As String = ""
        Dim K As System.Globalization.KoreanLunisolarCalendar = New System.Globalization.KoreanLunisolarCalendar
        Dim DbTorender이름 As OleDb.OleDbDataReader
        Dim db검색1 As OleDb.OleDbDataReader = db.ExecuteReader("Select f_코드 from T_Categori")
        ' Filled from T_Categori below, or left empty when all groups are searched.
        Dim tmp그룹코드 As String

        '----- 12월 걸쳐있는  음력일자 검색시 검색조건1, 2 구분 작업 -----------------
        Dim T검색음력일1 As String = ""
        ' T검색음력일1/T검색음력일2 and T기념음력일1/T기념음력일2 are the anniversary counterparts, set only when
        ' chk기념일 and chk월일 are both checked.
        Dim T검색음력일2 As String = ""

        Dim T기념음력일1 As String = ""
        Dim T기념음력일2 As String = ""

        ' The birthday bounds are computed only when the box is checked. Otherwise they stay
        ' empty, and no branch below reads them.
        If chk생일.Checked Then
            ' The year must lie strictly between the first and last years KoreanLunisolarCalendar
            ' supports, so the two boundary years are refused as well. K is used only for these
            ' bounds.
            If dtp생일1.Value.Year > K.MinSupportedDateTime.Year And dtp생일1.Value.Year < K.MaxSupportedDateTime.Year Then
                음력yy = Val(dtp생일1.Value.Year)
                음력mm = Val(dtp생일1.Value.Month)
                음력dd = Val(dtp생일1.Value.Day)
                윤달Flag = fun양음변환(음력yy, 음력mm, 음력dd, False)
                ' 음력yy, 음력mm and 음력dd are passed to fun양음변환 and read back after the call, so the
                ' bound stored here is whatever the call leaves in them. Format "0000" keeps the
                ' year four digits, which lets Mid(…, 5, 4) pick out month and day. For example,
                ' 2024, 3, 5 gives "20240305".
                b생일날짜1 = Format(음력yy, "0000") & Format(음력mm, "00") & Format(음력dd, "00")
            Else
                ' Leaving here keeps the solar rows already added to the grid. btnFind still sorts
                ' the grid, refreshes it and closes the dialog, so only the lunar part of the
                ' search is skipped. The message names both dates because either check can lead
                ' here.
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & K.MinSupportedDateTime.Year.ToString & "부터 " & K.MaxSupportedDateTime.Year.ToString &
                       "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If
            ' The end picker is checked on its own, so a valid start year followed by an
            ' unsupported end year still stops the lunar search after the start bound was built.
            If dtp생일2.Value.Year > K.MinSupportedDateTime.Year And dtp생일2.Value.Year < K.MaxSupportedDateTime.Year Then
                음력yy = Val(dtp생일2.Value.Year)
                음력mm = Val(dtp생일2.Value.Month)
                음력dd = Val(dtp생일2.Value.Day)
                윤달Flag = fun양음변환(음력yy, 음력mm, 음력dd, False)
                ' Example: if fun양음변환 leaves 2024, 1 and 9 in the variables, the bound is
                ' "20240109". Its month-day part "0109" feeds the split below.
                b생일날짜2 = Format(음력yy, "0000") & Format(음력mm, "00") & Format(음력dd, "00")
            Else
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & K.MinSupportedDateTime.Year.ToString & "부터 " & K.MaxSupportedDateTime.Year.ToString &
                       "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If

            '------------------- 월일만을 검색하는 경우 입력된 월,일을 이용해서 날짜 만들기 ----
            If chk월일.Checked Then
                ' When the converted start month-day is later than the end, the range crosses the
                ' year end. It is then split into two ranges: start to "1231", or "0101" to end.
                ' For example, "1215" to "0110" becomes 1215–1231 or 0101–0110. Otherwise both
                ' pairs hold the same range, so the OR in the query adds nothing. Here T검색일1/T검색일2
                ' hold the first birthday range and T기념일1/T기념일2 the second, despite their names.
                If Mid(b생일날짜1, 5, 4) > Mid(b생일날짜2, 5, 4) Then  '한해의 경계선을 넘어 설때
                    T검색일1 = Mid(b생일날짜1, 5, 4)
                    T검색일2 = "1231"
                    T기념일1 = "0101"
                    T기념일2 = Mid(b생일날짜2, 5, 4)
                Else
                    ' With "0301" to "0415", all four values become one of those two bounds, so
                    ' both ORed tests read 0301–0415.
                    T검색일1 = Mid(b생일날짜1, 5, 4)
                    T검색일2 = Mid(b생일날짜2, 5, 4)
                    T기념일1 = Mid(b생일날짜1, 5, 4)
                    T기념일2 = Mid(b생일날짜2, 5, 4)
                End If
            End If
        End If

        ' Reached only after both birthday bounds were built, or when chk생일 is unchecked. A
        ' birthday year out of range returns before this block, so no second message follows.
        If chk기념일.Checked Then
            ' The same strict year check as for birthdays is applied to each anniversary picker.
            If dtp기념일1.Value.Year > K.MinSupportedDateTime.Year And dtp기념일1.Value.Year < K.MaxSupportedDateTime.Year Then
                음력yy = Val(dtp기념일1.Value.Year)
                음력mm = Val(dtp기념일1.Value.Month)
                음력dd = Val(dtp기념일1.Value.Day)
                윤달Flag = fun양음변환(음력yy, 음력mm, 음력dd, False)
                ' This overwrites the 음력 variables left by the birthday conversions. Each bound is
                ' formatted right after its own call, so earlier bounds are unaffected.
                b기념일날짜1 = Format(음력yy, "0000") & Format(음력mm, "00") & Format(음력dd, "00")
            Else
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & K.MinSupportedDateTime.Year.ToString & "부터 " & K.MaxSupportedDateTime.Year.ToString &
                       "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                ' Returning here after the birthday block has succeeded still drops the whole
                ' lunar query, not just its anniversary part.
                Exit Sub
            End If
            If dtp기념일2.Value.Year > K.MinSupportedDateTime.Year And dtp기념일2.Value.Year < K.MaxSupportedDateTime.Year Then
                음력yy = Val(dtp기념일2.Value.Year)
                음력mm = Val(dtp기념일2.Value.Month)
                음력dd = Val(dtp기념일2.Value.Day)
                윤달Flag = fun양음변환(음력yy, 음력mm, 음력dd, False)
                b기념일날짜2 = Format(음력yy, "0000") & Format(음력mm, "00") & Format(음력dd, "00")
            Else
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & K.MinSupportedDateTime.Year.ToString & "부터 " & K.MaxSupportedDateTime.Year.ToString &
                       "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If
            '------------------- 월일만을 검색하는 경우 입력된 월,일을 이용해서 날짜 만들기 ----
            If chk월일.Checked Then
                ' This is the same year-end split for anniversaries. T검색음력일1/T검색음력일2 hold the
                ' first range and T기념음력일1/T기념음력일2 the second. The solar start-before-end check in
                ' btnFind does not rule this case out, because it compares the dates before
                ' conversion.
                If Mid(b기념일날짜1, 5, 4) > Mid(b기념일날짜2, 5, 4) Then  '한해의 경계선을 넘어 설때
                    ' Example: "1210" to "0120" gives 1210–1231 or 0101–0120 for f_기념일.
                    T검색음력일1 = Mid(b기념일날짜1, 5, 4)
                    T검색음력일2 = "1231"
                    T기념음력일1 = "0101"
                    T기념음력일2 = Mid(b기념일날짜2, 5, 4)
                Else
                    T검색음력일1 = Mid(b기념일날짜1, 5, 4)
                    T검색음력일2 = Mid(b기념일날짜2, 5, 4)
                    T기념음력일1 = Mid(b기념일날짜1, 5, 4)
                    T기념음력일2 = Mid(b기념일날짜2, 5, 4)
                End If
            End If
        End If

        ' Checked after the conversions, because the group lookup and queries that follow need the
        ' shared connection.
        If Not Db_Open_Plag Then DbOpen()
        '--------------------------- 그룹코드를 읽어온다 .----------------------
        If cmb그룹.SelectedIndex = 0 Then
            ' With the all-groups entry selected, no query below uses this value.
            tmp그룹코드 = ""
        Else
            ' This is the same group lookup as in Find양력일자검색. It is repeated here because this
            ' method builds its own queries.
            db검색1 = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Sql값(cmb그룹.Text) & "'")
            If db검색1.Read Then
                tmp그룹코드 = db검색1("f_코드")
            Else
                tmp그룹코드 = "ioioio"
            End If
            db검색1.Close()
        End If

        ' Only the six combinations with at least one date checked appear, because btnFind calls
        ' this only when a date box is checked. Every checked date must carry the lunar flag '1'.
        ' With both boxes checked, a row must fall in both ranges and have both flags set to '1'.
        If cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            If chk월일.Checked Then
                ' In month-day mode each checked date column matches either of its two ranges.
                ' Trim(Str(1)) yields '1': Str pads a non-negative number with a leading space ("
                ' 1"), and Trim removes it. trim() on the column side strips stored spaces the
                ' same way.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and ((mid(f_생일,5,4) >= '" & T검색일1 & "' and mid(f_생일,5,4) <= '" & T검색일2 & "') or (mid(f_생일,5,4) >= '" & T기념일1 & "' and mid(f_생일,5,4) <= '" & T기념일2 & "')) and ((mid(f_기념일,5,4) >= '" & T검색음력일1 & "' and mid(f_기념일,5,4) <= '" & T검색음력일2 & "') or (mid(f_기념일,5,4) >= '" & T기념음력일1 & "' and mid(f_기념일,5,4) <= '" & T기념음력일2 & "')) and trim(f_생일음력) = '" & Trim(Str(1)) & "' and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Full lunar dates are compared as fixed-width yyyyMMdd text. Text order equals
                ' date order because every part is zero-padded.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(1)) & "' and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            ' No group, birthday only. The anniversary flag is not tested, so a row with a lunar
            ' birthday and a solar anniversary is found here but not in the both-dates branch.
            If chk월일.Checked Then
                ' The birthday column is tested against the two ranges held in T검색일1–T검색일2 and
                ' T기념일1–T기념일2, despite the anniversary-like names of the second pair.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and ((mid(f_생일,5,4) >= '" & T검색일1 & "' and mid(f_생일,5,4) <= '" & T검색일2 & "') or (mid(f_생일,5,4) >= '" & T기념일1 & "' and mid(f_생일,5,4) <= '" & T기념일2 & "')) and trim(f_생일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' A whole lunar birthday range; for example, bounds "20240109"–"20240220" include
                ' a stored "20240201" but not "20250201".
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            ' Group plus both dates: the group code comes first, then both month-day ranges and
            ' both lunar flags.
            If chk월일.Checked Then
                ' Birthdays use the T검색일/T기념일 ranges and anniversaries the T검색음력일/T기념음력일 ranges,
                ' so each date column is checked against its own converted bounds.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and ((mid(f_생일,5,4) >= '" & T검색일1 & "' and mid(f_생일,5,4) <= '" & T검색일2 & "') or (mid(f_생일,5,4) >= '" & T기념일1 & "' and mid(f_생일,5,4) <= '" & T기념일2 & "')) and ((mid(f_기념일,5,4) >= '" & T검색음력일1 & "' and mid(f_기념일,5,4) <= '" & T검색음력일2 & "') or (mid(f_기념일,5,4) >= '" & T기념음력일1 & "' and mid(f_기념일,5,4) <= '" & T기념음력일2 & "')) and trim(f_생일음력) = '" & Trim(Str(1)) & "' and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole-date variant with the group filter: both full lunar ranges and both flags
                ' must hold.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(1)) & "' and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            ' Group and anniversary only; birthdays are not tested.
            If chk월일.Checked Then
                ' Only the anniversary ranges built from T검색음력일1–2 and T기념음력일1–2 are applied here.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and ((mid(f_기념일,5,4) >= '" & T검색음력일1 & "' and mid(f_기념일,5,4) <= '" & T검색음력일2 & "') or (mid(f_기념일,5,4) >= '" & T기념음력일1 & "' and mid(f_기념일,5,4) <= '" & T기념음력일2 & "')) and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole anniversary dates between b기념일날짜1 and b기념일날짜2 are compared inside the
                ' chosen group.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            ' Group and birthday only; the anniversary value and flag are ignored.
            If chk월일.Checked Then
                ' This is the grouped month-day birthday test with the same two ranges as in the
                ' ungrouped branch.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and ((mid(f_생일,5,4) >= '" & T검색일1 & "' and mid(f_생일,5,4) <= '" & T검색일2 & "') or (mid(f_생일,5,4) >= '" & T기념일1 & "' and mid(f_생일,5,4) <= '" & T기념일2 & "')) and trim(f_생일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' Whole birthday dates are compared inside the chosen group, with the lunar flag
                ' required.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_그룹" & " = '" & tmp그룹코드 & "' and " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_생일" & " >= " & "'" & b생일날짜1 & "' and " & "f_생일" & " <= " & "'" & b생일날짜2 & "' and trim(f_생일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            ' This is the sixth and last shape: no group, anniversary only.
            If chk월일.Checked Then
                ' The anniversary month-day test is applied alone, so the birthday can be blank or
                ' stored either way.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and ((mid(f_기념일,5,4) >= '" & T검색음력일1 & "' and mid(f_기념일,5,4) <= '" & T검색음력일2 & "') or (mid(f_기념일,5,4) >= '" & T기념음력일1 & "' and mid(f_기념일,5,4) <= '" & T기념음력일2 & "')) and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            Else
                ' The whole-date anniversary range is applied with no group filter.
                db검색1 = db.ExecuteReader("select * from T_Juso where " & "f_성명" & " like " & "'%" & Sql값(txt성명.Text) & "%'" & " and " & "f_직책" & " like " & "'%" & Sql값(txt직책.Text) & "%'" & " and " & "f_부서" & " like " & "'%" & Sql값(txt부서.Text) & "%'" & " and " & "f_회사명" & " like " & "'%" & Sql값(txt회사명.Text) & "%'" & " and (" & "f_회사전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_자택전화" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_휴대폰" & " like " & "'%" & Sql값(txt통합전화.Text) & "%' or " & "f_팩스" & " like " & "'%" & Sql값(txt통합전화.Text) & "%') and " & "f_홈페이지" & " like " & "'%" & Sql값(txt홈페이지.Text) & "%'" & " and " & "f_이메일" & " like " & "'%" & Sql값(txt이메일.Text) & "%'" & " and " & "f_사용자1" & " like " & "'%" & Sql값(txt사용자1.Text) & "%'" & " and " & "f_사용자2" & " like " & "'%" & Sql값(txt사용자2.Text) & "%'" & " and " & "f_사용자3" & " like " & "'%" & Sql값(txt사용자3.Text) & "%'" & " and " & "f_사용자4" & " like " & "'%" & Sql값(txt사용자4.Text) & "%'" & " and " & "f_사용자5" & " like " & "'%" & Sql값(txt사용자5.Text) & "%'" & " and " & "f_사용자6" & " like " & "'%" & Sql값(txt사용자6.Text) & "%'" & " and " & "f_회사주소1" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사주소2" & " like " & "'%" & Sql값(txt회사주소.Text) & "%'" & " and " & "f_회사우편" & " like " & "'%" & Sql값(txt회사우편.Text) & "%'" & " and " & "f_자택주소1" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_자택주소2" & " like " & "'%" & Sql값(txt자택주소.Text) & "%'" & " and " & "f_기념일" & " >= " & "'" & b기념일날짜1 & "' and " & "f_기념일" & " <= " & "'" & b기념일날짜2 & "' and trim(f_기념일음력) = '" & Trim(Str(1)) & "' and " & "f_자택우편" & " like " & "'%" & Sql값(txt자택우편.Text) & "%'" & " and " & "f_메모" & " like " & "'%" & Trim(Replace(txt메모.Text, "'", "''")) & "%'" & " and " & "f_삭제여부" & " = " & "'" & "0" & "'")
            End If
        End If

        ' Rows use the same mapping as in Find양력일자검색 and are appended after the solar rows already
        ' in the grid.
        Do While db검색1.Read
            ' The group name is fetched per row through ExecuteReader2 while db검색1 is still open.
            DbTorender이름 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + db검색1("f_그룹") + "'")
            ' Reset per row, so a missing category shows a blank group name instead of the
            ' previous row's.
            tmpSrc = ""
            If DbTorender이름.Read Then tmpSrc = DbTorender이름("f_이름")
            DbTorender이름.Close()
            Dim tmp생일, tmp기념일 As String
            ' A blank birthday is shown empty. Such rows reach this loop only when the birthday
            ' box is unchecked, because a blank date fails every range test.
            If Trim(db검색1("f_생일")) = "" Then
                tmp생일 = ""
            Else
                ' For lunar rows the flag is normally 1, so the date shows the "(-)" suffix, e.g.
                ' "2024.03.05(-)".
                tmp생일 = Mid(db검색1("f_생일"), 1, 4) & "." & Mid(db검색1("f_생일"), 5, 2) & "." & Mid(db검색1("f_생일"), 7, 2) & IIf(db검색1("f_생일음력") = 0, "", "(-)")
            End If
            ' Anniversaries use the same formatting, with f_기념일음력 deciding the suffix.
            If Trim(db검색1("f_기념일")) = "" Then
                tmp기념일 = ""
            Else
                tmp기념일 = Mid(db검색1("f_기념일"), 1, 4) & "." & Mid(db검색1("f_기념일"), 5, 2) & "." & Mid(db검색1("f_기념일"), 7, 2) & IIf(db검색1("f_기념일음력") = 0, "", "(-)")
            End If
            frmJusoMain.GrdSelectChangeStop = True

            ' Values go in the same 26 positions as in Find양력일자검색, so a change to the grid's
            ' columns has to be made in both Rows.Add calls.
            frmJusoMain.GrdJuso.Rows.Add(
                    db검색1("f_id"), db검색1("f_성명"), db검색1("f_휴대폰"), db검색1("f_회사명"), tmpSrc, db검색1("f_직책"), db검색1("f_부서"), db검색1("f_회사전화"), db검색1("f_자택전화"), db검색1("f_팩스"),
                    db검색1("f_홈페이지"), db검색1("f_이메일"), tmp생일, tmp기념일,
                    db검색1("f_회사우편"), db검색1("f_회사주소1"), db검색1("f_회사주소2"), db검색1("f_자택우편"), db검색1("f_자택주소1"), db검색1("f_자택주소2"), db검색1("f_사용자1"), db검색1("f_사용자2"), db검색1("f_사용자3"),
                    db검색1("f_사용자4"), db검색1("f_사용자5"), db검색1("f_사용자6"))

            frmJusoMain.GrdSelectChangeStop = False
        Loop
        ' Closed once all lunar rows are added. Control then returns to btnFind_Click for sorting
        ' and the main form refresh.
        db검색1.Close()
    End Sub
    ''' <summary>
    ''' Applies captions, borders and colours from T_JusoName. A row with f_구분 '이름' sets caption
    ''' texts, '배경색' sets back colours and '글자색' sets fore colours; other values are ignored. A
    ''' later row of the same kind overwrites an earlier one.
    ''' </summary>
    Public Sub frm이름색깔로드()
        ' Starting at Nothing lets the Finally block tell whether a reader was ever opened.
        Dim DbReader As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            ' Opens the shared connection if cmb그룹조회 has not already done so.
            If Not Db_Open_Plag Then DbOpen()
            ' Each T_JusoName row carries one setting per field. The address captions and colours
            ' come from the single columns f_회사주소 and f_자택주소, not from the two-part columns
            ' searched in T_Juso.
            DbReader = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")
            Do While DbReader.Read
                ' The f_구분 text decides how the other columns are read: as caption text, or as
                ' colour numbers for Color.FromArgb.
                If DbReader("f_구분") = "이름" Then
                    '------------- 1. 이름 모양 --------------'
                    Lbl그룹.Text = DbReader("f_그룹")
                    ' Captions come straight from the row, so each label shows whatever text the
                    ' table holds for its field.
                    Lbl성명.Text = DbReader("f_성명")
                    Lbl직책.Text = DbReader("f_직책")
                    Lbl회사명.Text = DbReader("f_회사명")
                    Lbl부서.Text = DbReader("f_부서")
                    ' The merged phone label keeps a fixed caption. Instead, the four phone
                    ' captions are listed in its description, e.g. "(회사전화,자택전화,휴대폰,팩스 통합)".
                    Lbl통합전화.Text = "전화(통합)"
                    lbl통합전화설명.Text = "(" & DbReader("f_회사전화") & "," & DbReader("f_자택전화") & "," & DbReader("f_휴대폰") & "," & DbReader("f_팩스") & " 통합)"
                    Lbl홈페이지.Text = DbReader("f_홈페이지")
                    Lbl이메일.Text = DbReader("f_이메일")
                    ' The Lbl생일 and Lbl기념일 captions also start the range-error messages in
                    ' btnFind_Click.
                    Lbl생일.Text = DbReader("f_생일")
                    Lbl기념일.Text = DbReader("f_기념일")
                    lbl회사우편.Text = DbReader("f_회사우편")
                    ' lbl회사주소 labels the one company address box, whose text the searches look for
                    ' in both f_회사주소1 and f_회사주소2.
                    lbl회사주소.Text = DbReader("f_회사주소")
                    lbl자택우편.Text = DbReader("f_자택우편")
                    ' The home address label works the same way for f_자택주소1 and f_자택주소2.
                    lbl자택주소.Text = DbReader("f_자택주소")
                    lbl사용자1.Text = DbReader("f_사용자1")
                    lbl사용자2.Text = DbReader("f_사용자2")
                    lbl사용자3.Text = DbReader("f_사용자3")
                    lbl사용자4.Text = DbReader("f_사용자4")
                    lbl사용자5.Text = DbReader("f_사용자5")
                    lbl사용자6.Text = DbReader("f_사용자6")
                    ' "0" removes the borders, and any other value gives a single-line border. The
                    ' value is trimmed first, so " 0" also counts as "0".
                    If Trim(DbReader("f_테두리옵션")) = "0" Then
                        ' All twenty field labels lose their border together. lbl통합전화설명 is not in
                        ' this list, so the phone description keeps its designer border.
                        Lbl그룹.BorderStyle = BorderStyle.None
                        Lbl성명.BorderStyle = BorderStyle.None
                        Lbl직책.BorderStyle = BorderStyle.None
                        Lbl회사명.BorderStyle = BorderStyle.None
                        Lbl부서.BorderStyle = BorderStyle.None
                        Lbl통합전화.BorderStyle = BorderStyle.None
                        Lbl홈페이지.BorderStyle = BorderStyle.None
                        Lbl이메일.BorderStyle = BorderStyle.None
                        Lbl생일.BorderStyle = BorderStyle.None
                        Lbl기념일.BorderStyle = BorderStyle.None
                        lbl회사우편.BorderStyle = BorderStyle.None
                        lbl회사주소.BorderStyle = BorderStyle.None
                        lbl자택우편.BorderStyle = BorderStyle.None
                        lbl자택주소.BorderStyle = BorderStyle.None
                        lbl사용자1.BorderStyle = BorderStyle.None
                        lbl사용자2.BorderStyle = BorderStyle.None
                        lbl사용자3.BorderStyle = BorderStyle.None
                        lbl사용자4.BorderStyle = BorderStyle.None
                        lbl사용자5.BorderStyle = BorderStyle.None
                        lbl사용자6.BorderStyle = BorderStyle.None
                    Else
                        ' Any other value, for example "1", gives the same twenty labels a
                        ' single-line border.
                        Lbl그룹.BorderStyle = BorderStyle.FixedSingle
                        Lbl성명.BorderStyle = BorderStyle.FixedSingle
                        Lbl직책.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사명.BorderStyle = BorderStyle.FixedSingle
                        Lbl부서.BorderStyle = BorderStyle.FixedSingle
                        Lbl통합전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl홈페이지.BorderStyle = BorderStyle.FixedSingle
                        Lbl이메일.BorderStyle = BorderStyle.FixedSingle
                        Lbl생일.BorderStyle = BorderStyle.FixedSingle
                        Lbl기념일.BorderStyle = BorderStyle.FixedSingle
                        lbl회사우편.BorderStyle = BorderStyle.FixedSingle
                        lbl회사주소.BorderStyle = BorderStyle.FixedSingle
                        lbl자택우편.BorderStyle = BorderStyle.FixedSingle
                        lbl자택주소.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자1.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자2.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자3.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자4.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자5.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자6.BorderStyle = BorderStyle.FixedSingle
                    End If
                ElseIf DbReader("f_구분") = "배경색" Then
                    '------------- 2. 배경색 처리 --------------'
                    Lbl그룹.BackColor = Color.FromArgb(DbReader("f_그룹"))
                    ' Colour columns hold 32-bit ARGB integers for Color.FromArgb, with alpha in
                    ' the top byte. &HFF008000 gives opaque green, and a stored 0 gives a fully
                    ' transparent colour.
                    Lbl성명.BackColor = Color.FromArgb(DbReader("f_성명"))
                    Lbl직책.BackColor = Color.FromArgb(DbReader("f_직책"))
                    Lbl회사명.BackColor = Color.FromArgb(DbReader("f_회사명"))
                    Lbl부서.BackColor = Color.FromArgb(DbReader("f_부서"))
                    ' The merged phone label takes its colour from the f_회사전화 column, because it
                    ' has no column of its own.
                    Lbl통합전화.BackColor = Color.FromArgb(DbReader("f_회사전화"))
                    Lbl홈페이지.BackColor = Color.FromArgb(DbReader("f_홈페이지"))
                    Lbl이메일.BackColor = Color.FromArgb(DbReader("f_이메일"))
                    Lbl생일.BackColor = Color.FromArgb(DbReader("f_생일"))
                    Lbl기념일.BackColor = Color.FromArgb(DbReader("f_기념일"))
                    ' The company address label's colour comes from the single f_회사주소 column, as
                    ' its caption does.
                    lbl회사우편.BackColor = Color.FromArgb(DbReader("f_회사우편"))
                    lbl회사주소.BackColor = Color.FromArgb(DbReader("f_회사주소"))
                    lbl자택우편.BackColor = Color.FromArgb(DbReader("f_자택우편"))
                    lbl자택주소.BackColor = Color.FromArgb(DbReader("f_자택주소"))
                    ' The six user-field labels follow the same column-to-label mapping as their
                    ' captions.
                    lbl사용자1.BackColor = Color.FromArgb(DbReader("f_사용자1"))
                    lbl사용자2.BackColor = Color.FromArgb(DbReader("f_사용자2"))
                    lbl사용자3.BackColor = Color.FromArgb(DbReader("f_사용자3"))
                    lbl사용자4.BackColor = Color.FromArgb(DbReader("f_사용자4"))
                    lbl사용자5.BackColor = Color.FromArgb(DbReader("f_사용자5"))
                    lbl사용자6.BackColor = Color.FromArgb(DbReader("f_사용자6"))
                ElseIf DbReader("f_구분") = "글자색" Then
                    '------------- 3. 글자색 처리 --------------'
                    Lbl그룹.ForeColor = Color.FromArgb(DbReader("f_그룹"))
                    ' Text colours use the same 32-bit ARGB numbers as the 배경색 row, read from the
                    ' same column for each label.
                    Lbl성명.ForeColor = Color.FromArgb(DbReader("f_성명"))
                    Lbl직책.ForeColor = Color.FromArgb(DbReader("f_직책"))
                    Lbl회사명.ForeColor = Color.FromArgb(DbReader("f_회사명"))
                    Lbl부서.ForeColor = Color.FromArgb(DbReader("f_부서"))
                    ' The merged phone label's text colour also comes from f_회사전화.
                    Lbl통합전화.ForeColor = Color.FromArgb(DbReader("f_회사전화"))
                    Lbl홈페이지.ForeColor = Color.FromArgb(DbReader("f_홈페이지"))
                    Lbl이메일.ForeColor = Color.FromArgb(DbReader("f_이메일"))
                    Lbl생일.ForeColor = Color.FromArgb(DbReader("f_생일"))
                    Lbl기념일.ForeColor = Color.FromArgb(DbReader("f_기념일"))
                    lbl회사우편.ForeColor = Color.FromArgb(DbReader("f_회사우편"))
                    lbl회사주소.ForeColor = Color.FromArgb(DbReader("f_회사주소"))
                    lbl자택우편.ForeColor = Color.FromArgb(DbReader("f_자택우편"))
                    lbl자택주소.ForeColor = Color.FromArgb(DbReader("f_자택주소"))
                    lbl사용자1.ForeColor = Color.FromArgb(DbReader("f_사용자1"))
                    lbl사용자2.ForeColor = Color.FromArgb(DbReader("f_사용자2"))
                    lbl사용자3.ForeColor = Color.FromArgb(DbReader("f_사용자3"))
                    lbl사용자4.ForeColor = Color.FromArgb(DbReader("f_사용자4"))
                    lbl사용자5.ForeColor = Color.FromArgb(DbReader("f_사용자5"))
                    lbl사용자6.ForeColor = Color.FromArgb(DbReader("f_사용자6"))
                End If
            Loop
            ' Closing inside the Try means that the Finally check normally finds the reader
            ' already closed and does nothing.
            DbReader.Close()
        Catch Exp As Exception
            ' Any failure stops applying the remaining rows. Settings already applied stay, the
            ' designer defaults remain for the rest, and the dialog still opens.
            MsgBox(Exp.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Covers the exception path: a failure while reading leaves the reader open, and it is
            ' closed here after the message has been shown.
            If DbReader IsNot Nothing AndAlso Not DbReader.IsClosed Then DbReader.Close()
        End Try
    End Sub

End Class
