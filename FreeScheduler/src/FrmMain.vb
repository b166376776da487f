' Handles the main window's settings-file migration, its window-arrangement commands and its
' shutdown path. IniFileDataChange copies settings from the file named by IniFileName_old into
' IniFileName, renaming older keys to their current names. Closing comes from the Exit menu or the
' window's close box into FrmMain_FormClosing. Once the database has been connected, a user close
' may hide the form to the tray; every other path runs Main종료시실행 and ends the process. Main종료시실행
' saves the window state, then runs the automatic backup and Ftp종료전송, which reads T_Option2
' through db, so the database is closed only afterwards.
Imports System.Data.OleDb

Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Imports Microsoft.VisualBasic
Imports ADOX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the previous settings file. IniFileDataChange reads every value from the file this
    ''' names, so it must be set before that call.
    ''' </summary>
    Private IniFileName_old As String

    ''' <summary>
    ''' Copies each setting one key at a time in the "fsched" section, reading from IniFileName_old
    ''' and writing to IniFileName. Every value travels as text with no parsing or checking, so
    ''' "28.93" or "-128" arrives exactly as stored. Where the old file lacks a key, the last
    ''' argument given to ReadIni is what gets written, so the new file ends up holding every listed
    ''' key whether or not the old one did.
    ''' </summary>
    Public Sub IniFileDataChange()

        ' Key names are mapped, not copied: the old file's str알람마지막폴더 value, say a folder X,
        ' becomes AlarmLastFolder = X in the new file.
        WriteIni(IniFileName, "fsched", "AlarmLastFolder", ReadIni(IniFileName_old, "fsched", "str알람마지막폴더", "C:\SelbeRo\FreeScheduler"))
        WriteIni(IniFileName, "fsched", "LinkLastFolder", ReadIni(IniFileName_old, "fsched", "str링크마지막폴더", "C:\SelbeRo\FreeScheduler"))
        ' Some keys keep the same name in both files; the call still runs so the key is written
        ' into the new file.
        WriteIni(IniFileName, "fsched", "PgmWinstate", ReadIni(IniFileName_old, "fsched", "PgmWinstate", ""))
        WriteIni(IniFileName, "fsched", "blnTotFindDataOneLine", ReadIni(IniFileName_old, "fsched", "bln통합검색내용한줄", "True"))
        WriteIni(IniFileName, "fsched", "strFirstscreen", ReadIni(IniFileName_old, "fsched", "strFirstscreen", "month"))

        ' The integrated-search switches are stored as the text "True" or "False", not as
        ' booleans.
        WriteIni(IniFileName, "fsched", "blnTotFindTask", ReadIni(IniFileName_old, "fsched", "bln통합검색일정", "True"))
        WriteIni(IniFileName, "fsched", "blnTotFindTodo", ReadIni(IniFileName_old, "fsched", "bln통합검색추진", "True"))

        WriteIni(IniFileName, "fsched", "blnTotFindDayMemo", ReadIni(IniFileName_old, "fsched", "bln통합검색일메모", "True"))
        WriteIni(IniFileName, "fsched", "blnTotFindMonthMemo", ReadIni(IniFileName_old, "fsched", "bln통합검색월메모", "True"))

        ' Unlike its neighbours, this search switch starts as "False" when the old file has no
        ' value.
        WriteIni(IniFileName, "fsched", "blnTotFindRepeatOneItem", ReadIni(IniFileName_old, "fsched", "bln통합검색반복한건", "False"))
        WriteIni(IniFileName, "fsched", "blnTotFindTaskShape", ReadIni(IniFileName_old, "fsched", "bln통합검색일정형", "True"))

        '//////////////////////////////
        '3. 시스템 프로그램변수 DB수정
        '//////////////////////////////


        WriteIni(IniFileName, "fsched", "PgmPositionX", ReadIni(IniFileName_old, "fsched", "PgmPositionX", "0"))
        ' Main window position and size; the new file keeps the old key name PgmHieght as it
        ' stands.
        WriteIni(IniFileName, "fsched", "PgmPositionY", ReadIni(IniFileName_old, "fsched", "PgmPositionY", "0"))
        WriteIni(IniFileName, "fsched", "PgmWidth", ReadIni(IniFileName_old, "fsched", "PgmWidth", "800"))
        WriteIni(IniFileName, "fsched", "PgmHieght", ReadIni(IniFileName_old, "fsched", "PgmHieght", "600"))

        ' Alarm window position, copied separately from the main window's.
        WriteIni(IniFileName, "fsched", "AlarmPoX", ReadIni(IniFileName_old, "fsched", "AlarmPoX", "0"))
        WriteIni(IniFileName, "fsched", "AlarmPoY", ReadIni(IniFileName_old, "fsched", "AlarmPoY", "0"))

        '//////////////////////////////
        '3. 시스템 프로그램변수 DB수정
        '//////////////////////////////

        WriteIni(IniFileName, "fsched", "GihoGrd1Last", ReadIni(IniFileName_old, "fsched", "GihoGrd1Last", "0000"))
        ' These grid values start as the four-character text "0000", kept as text, so any leading
        ' zeros survive.
        WriteIni(IniFileName, "fsched", "GihoGrd2Last", ReadIni(IniFileName_old, "fsched", "GihoGrd2Last", "0000"))
        WriteIni(IniFileName, "fsched", "GihoTabLast", ReadIni(IniFileName_old, "fsched", "GihoTabLast", "0"))
        WriteIni(IniFileName, "fsched", "bnlMainToolbarHide", ReadIni(IniFileName_old, "fsched", "bnl메인툴바숨기기", "False"))
        ' The old integer-prefixed key int특기폼높이 is read here but written under the
        ' HolidayFormHeight name.
        WriteIni(IniFileName, "fsched", "HolidayFormHeight", ReadIni(IniFileName_old, "fsched", "int특기폼높이", "550"))
        WriteIni(IniFileName, "fsched", "DailyDateRightSort", ReadIni(IniFileName_old, "fsched", "str일별날짜우측정렬", "0"))

        ' Database path choices are carried over unchanged; nothing here checks that the paths
        ' exist.
        WriteIni(IniFileName, "fsched", "fsDbPathStart", ReadIni(IniFileName_old, "fsched", "fsDbPathStart", "1"))
        WriteIni(IniFileName, "fsched", "fsDbPath2", ReadIni(IniFileName_old, "fsched", "fsDbPath2", ""))
        WriteIni(IniFileName, "fsched", "fsDbPath3", ReadIni(IniFileName_old, "fsched", "fsDbPath3", ""))
        WriteIni(IniFileName, "fsched", "blnTaskAddStartSecondView", ReadIni(IniFileName_old, "fsched", "bln일정추가시작시간초표시", "False"))

        ' Backup folders: the manual one has no fallback text, while the automatic one has a fixed
        ' folder as its fallback.
        WriteIni(IniFileName, "fsched", "ManualLastBackupFolder", ReadIni(IniFileName_old, "fsched", "str백업폴더", ""))
        WriteIni(IniFileName, "fsched", "AutoBackupFolder", ReadIni(IniFileName_old, "fsched", "str자동백업폴더", "D:\FreeSchedulerAutoBackup"))

        ' Colours are carried as signed integer text, copied without conversion.
        WriteIni(IniFileName, "fsched", "MaximBackColor1", ReadIni(IniFileName_old, "fsched", "str경구배경색", "-16777088"))
        WriteIni(IniFileName, "fsched", "MaximBackColor2", ReadIni(IniFileName_old, "fsched", "str경구배경색2", "-128"))
        WriteIni(IniFileName, "fsched", "MaximBackColor3", ReadIni(IniFileName_old, "fsched", "str경구배경색3", "-32513"))
        WriteIni(IniFileName, "fsched", "MaximForeColor1", ReadIni(IniFileName_old, "fsched", "str경구글자색", "-128"))
        WriteIni(IniFileName, "fsched", "MaximForeColor2", ReadIni(IniFileName_old, "fsched", "str경구글자색2", "-16777088"))
        WriteIni(IniFileName, "fsched", "MaximForeColor3", ReadIni(IniFileName_old, "fsched", "str경구글자색3", "-16777216"))
        ' Order, cycle and height for the maxim display follow the same text copy; nothing checks
        ' their ranges.
        WriteIni(IniFileName, "fsched", "MaximBackColorOrder", ReadIni(IniFileName_old, "fsched", "str경구배경색순서", "1"))
        WriteIni(IniFileName, "fsched", "MaximChangeCycle", ReadIni(IniFileName_old, "fsched", "str경구변경주기", "1"))
        WriteIni(IniFileName, "fsched", "blnMaximBackColorChange", ReadIni(IniFileName_old, "fsched", "bln경구배경색바뀜", "True"))
        WriteIni(IniFileName, "fsched", "blnMaximHeightLetter", ReadIni(IniFileName_old, "fsched", "bln경구높이글자에맞게", "True"))
        WriteIni(IniFileName, "fsched", "MaximHeight", ReadIni(IniFileName_old, "fsched", "str경구높이", "1"))
        WriteIni(IniFileName, "fsched", "MaximOrder", ReadIni(IniFileName_old, "fsched", "int경구순서", "1"))
        WriteIni(IniFileName, "fsched", "blnMaximLetterBold", ReadIni(IniFileName_old, "fsched", "bln경구글자굵기", "True"))
        WriteIni(IniFileName, "fsched", "blnMaximVisible", ReadIni(IniFileName_old, "fsched", "bln경구보이기", "False"))
        WriteIni(IniFileName, "fsched", "blnMonthLunarView", ReadIni(IniFileName_old, "fsched", "bln월간음력표시", "False"))
        WriteIni(IniFileName, "fsched", "blnWeekLunarView", ReadIni(IniFileName_old, "fsched", "bln주간음력표시", "False"))

        '//////////////////////////////
        '4. Maxim 날자폭 디비 수정 끝
        '//////////////////////////////

        WriteIni(IniFileName, "fsched", "strSpc1Height", ReadIni(IniFileName_old, "fsched", "strSpc1높이", "228"))
        ' Splitter sizes may hold fractions such as "47.93", which survive only because the value
        ' is never parsed.
        WriteIni(IniFileName, "fsched", "strSpc2Height", ReadIni(IniFileName_old, "fsched", "strSpc2높이", "28.93"))
        WriteIni(IniFileName, "fsched", "strSpc3Height", ReadIni(IniFileName_old, "fsched", "strSpc3높이", "47.93"))
        WriteIni(IniFileName, "fsched", "strSpc4Height", ReadIni(IniFileName_old, "fsched", "strSpc4높이", "320"))
        WriteIni(IniFileName, "fsched", "strSpc5Height", ReadIni(IniFileName_old, "fsched", "strSpc5높이", "46.12"))

        ' Widths follow the same rule as the heights above.
        WriteIni(IniFileName, "fsched", "strSpc2Width", ReadIni(IniFileName_old, "fsched", "strSpc2넓이", "27.22"))
        WriteIni(IniFileName, "fsched", "strSpc3Width", ReadIni(IniFileName_old, "fsched", "strSpc3넓이", "54.77"))

        WriteIni(IniFileName, "fsched", "strSpcVertical", ReadIni(IniFileName_old, "fsched", "strSpc세로", "1"))

        '//////////////////////////////
        '4. Maxim 날자폭 디비 수정 끝
        '//////////////////////////////

        WriteIni(IniFileName, "fsched", "blnTaskAddCursorTextbox", ReadIni(IniFileName_old, "fsched", "bln일정추가커서위치내용", "False"))
        '//////////////////////////////
        '5. Task Add content cursor
        '//////////////////////////////

        WriteIni(IniFileName, "fsched", "intTaskaddWidth", ReadIni(IniFileName_old, "fsched", "intTaskaddWidth", "780"))
        ' Add-dialog sizes are copied under the same key names they had in the old file.
        WriteIni(IniFileName, "fsched", "intTaskaddHeight", ReadIni(IniFileName_old, "fsched", "intTaskaddHeight", "431"))
        WriteIni(IniFileName, "fsched", "intTodoaddWidth", ReadIni(IniFileName_old, "fsched", "intTodoaddWidth", "732"))
        WriteIni(IniFileName, "fsched", "intTodoaddHeight", ReadIni(IniFileName_old, "fsched", "intTodoaddHeight", "331"))

        ' The maximised flags for the two add dialogs are copied separately from their sizes.
        WriteIni(IniFileName, "fsched", "blnTaskaddMax", ReadIni(IniFileName_old, "fsched", "blnTaskaddMax", "False"))
        WriteIni(IniFileName, "fsched", "blnTodoaddMax", ReadIni(IniFileName_old, "fsched", "blnTodoaddMax", "False"))

        '//////////////////////////////
        '5. Task Add content cursor
        '//////////////////////////////


        WriteIni(IniFileName, "fsched", "DaymemoPoX", ReadIni(IniFileName_old, "fsched", "DaymemoPoX", "0"))
        ' Day-memo window geometry and splitter widths; DaymemoMax has no fallback text.
        WriteIni(IniFileName, "fsched", "DaymemoPoY", ReadIni(IniFileName_old, "fsched", "DaymemoPoY", "0"))
        WriteIni(IniFileName, "fsched", "DaymemoWidth", ReadIni(IniFileName_old, "fsched", "DaymemoWidth", "700"))
        WriteIni(IniFileName, "fsched", "DaymemoHeight", ReadIni(IniFileName_old, "fsched", "DaymemoHeight", "500"))
        WriteIni(IniFileName, "fsched", "DaymemoSp1W", ReadIni(IniFileName_old, "fsched", "DaymemoSp1W", "90"))
        WriteIni(IniFileName, "fsched", "DaymemoSp2W", ReadIni(IniFileName_old, "fsched", "DaymemoSp2W", "150"))
        WriteIni(IniFileName, "fsched", "DaymemoSp3W", ReadIni(IniFileName_old, "fsched", "DaymemoSp3W", "200"))
        WriteIni(IniFileName, "fsched", "DaymemoMax", ReadIni(IniFileName_old, "fsched", "DaymemoMax", ""))

        ' Memo window geometry follows the same pattern as the day-memo block.
        WriteIni(IniFileName, "fsched", "MemoPoX", ReadIni(IniFileName_old, "fsched", "MemoPoX", "0"))
        WriteIni(IniFileName, "fsched", "MemoPoY", ReadIni(IniFileName_old, "fsched", "MemoPoY", "0"))
        WriteIni(IniFileName, "fsched", "MemoWidth", ReadIni(IniFileName_old, "fsched", "MemoWidth", "700"))
        WriteIni(IniFileName, "fsched", "MemoHeight", ReadIni(IniFileName_old, "fsched", "MemoHeight", "500"))
        WriteIni(IniFileName, "fsched", "MemoSpW", ReadIni(IniFileName_old, "fsched", "MemoSpW", "150"))
        WriteIni(IniFileName, "fsched", "MemoMax", ReadIni(IniFileName_old, "fsched", "MemoMax", ""))
        ' The last memo node is renamed from its old key and falls back to "G1".
        WriteIni(IniFileName, "fsched", "MemoLastUseNode", ReadIni(IniFileName_old, "fsched", "Memo마지막사용노드", "G1"))
        WriteIni(IniFileName, "fsched", "PhotoLastFolder", ReadIni(IniFileName_old, "fsched", "str사진마지막폴더", "D:\"))

        ' The export item mask is a run of digit characters copied as one text value.
        WriteIni(IniFileName, "fsched", "juExPrintItem", ReadIni(IniFileName_old, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"))
        WriteIni(IniFileName, "fsched", "blnJusoDataOneLine", ReadIni(IniFileName_old, "fsched", "bln주소록일정내용한줄", "False"))
        WriteIni(IniFileName, "fsched", "blnJusoRepeatOneItem", ReadIni(IniFileName_old, "fsched", "bln주소록반복일정하나", "False"))
        WriteIni(IniFileName, "fsched", "strPhotoDrive", ReadIni(IniFileName_old, "fsched", "str사진드라이브", "D:\"))
        WriteIni(IniFileName, "fsched", "blnJusoFix", ReadIni(IniFileName_old, "fsched", "bln주소고정", "False"))

        ' Address-book behaviour switches, each renamed from its old key.
        WriteIni(IniFileName, "fsched", "JuAddScreenDel", ReadIni(IniFileName_old, "fsched", "Ju추가시화면지움", "True"))
        WriteIni(IniFileName, "fsched", "JuCompanyNameFind", ReadIni(IniFileName_old, "fsched", "Ju회사명탐색", "False"))
        WriteIni(IniFileName, "fsched", "JuLastViewGroup", ReadIni(IniFileName_old, "fsched", "Ju마지막조회그룹", "0"))
        WriteIni(IniFileName, "fsched", "JuLastFindItem", ReadIni(IniFileName_old, "fsched", "Ju마지막검색항목", "0"))

        ' Address-book window geometry, copied under unchanged key names.
        WriteIni(IniFileName, "fsched", "JusoPoX", ReadIni(IniFileName_old, "fsched", "JusoPoX", "0"))
        WriteIni(IniFileName, "fsched", "JusoPoY", ReadIni(IniFileName_old, "fsched", "JusoPoY", "0"))
        WriteIni(IniFileName, "fsched", "JusoWidth", ReadIni(IniFileName_old, "fsched", "JusoWidth", "800"))
        WriteIni(IniFileName, "fsched", "JusoHeight", ReadIni(IniFileName_old, "fsched", "JusoHeight", "570"))
        WriteIni(IniFileName, "fsched", "JusoMax", ReadIni(IniFileName_old, "fsched", "JusoMax", ""))

        ' Tooltip delay is kept as text; any conversion to a number happens where it is read.
        WriteIni(IniFileName, "fsched", "strTooltipPopDelay", ReadIni(IniFileName_old, "fsched", "strTooltipPopDelay", "20"))

        ' Month view section switches; only the holiday category starts off.
        WriteIni(IniFileName, "fsched", "blnMonthDayMemo", ReadIni(IniFileName_old, "fsched", "blnMonthDayMemo", "True"))
        WriteIni(IniFileName, "fsched", "blnMonthMonthMemo", ReadIni(IniFileName_old, "fsched", "blnMonthMonthMemo", "True"))
        WriteIni(IniFileName, "fsched", "blnMonthTodo", ReadIni(IniFileName_old, "fsched", "blnMonthTodo", "True"))
        WriteIni(IniFileName, "fsched", "blnMonthCategoryiLjung", ReadIni(IniFileName_old, "fsched", "blnMonthCategoryiLjung", "True"))
        WriteIni(IniFileName, "fsched", "blnMonthCategoryHoliday", ReadIni(IniFileName_old, "fsched", "blnMonthCategoryHoliday", "False"))

        ' Month view splitter sizes, some fractional.
        WriteIni(IniFileName, "fsched", "spcMonth1_Width", ReadIni(IniFileName_old, "fsched", "spcMonth1_Width", "210"))
        WriteIni(IniFileName, "fsched", "spcMonth2_Height", ReadIni(IniFileName_old, "fsched", "spcMonth2_Height", "140"))
        WriteIni(IniFileName, "fsched", "spcMonth3_Height", ReadIni(IniFileName_old, "fsched", "spcMonth3_Height", "25"))
        WriteIni(IniFileName, "fsched", "spcMonth4_Height", ReadIni(IniFileName_old, "fsched", "spcMonth4_Height", "32.87"))
        WriteIni(IniFileName, "fsched", "spcMonth5_Height", ReadIni(IniFileName_old, "fsched", "spcMonth5_Height", "50.21"))
        WriteIni(IniFileName, "fsched", "spcMonth6_Height", ReadIni(IniFileName_old, "fsched", "spcMonth6_Height", "50"))

        ' Weekly view switches mirror the month view's set and fallbacks.
        WriteIni(IniFileName, "fsched", "blnWeeklyDayMemo", ReadIni(IniFileName_old, "fsched", "blnWeeklyDayMemo", "True"))
        WriteIni(IniFileName, "fsched", "blnWeeklyMonthMemo", ReadIni(IniFileName_old, "fsched", "blnWeeklyMonthMemo", "True"))
        WriteIni(IniFileName, "fsched", "blnWeeklyTodo", ReadIni(IniFileName_old, "fsched", "blnWeeklyTodo", "True"))
        WriteIni(IniFileName, "fsched", "blnWeeklyCategoryiLjung", ReadIni(IniFileName_old, "fsched", "blnWeeklyCategoryiLjung", "True"))
        WriteIni(IniFileName, "fsched", "blnWeeklyCategoryHoliday", ReadIni(IniFileName_old, "fsched", "blnWeeklyCategoryHoliday", "False"))

        ' Weekly view splitter sizes, copied under unchanged names.
        WriteIni(IniFileName, "fsched", "spcWeekly1_Width", ReadIni(IniFileName_old, "fsched", "spcWeekly1_Width", "222"))
        WriteIni(IniFileName, "fsched", "spcWeekly2_Height", ReadIni(IniFileName_old, "fsched", "spcWeekly2_Height", "240"))
        WriteIni(IniFileName, "fsched", "spcWeekly3_Height", ReadIni(IniFileName_old, "fsched", "spcWeekly3_Height", "20"))
        WriteIni(IniFileName, "fsched", "spcWeekly4_Height", ReadIni(IniFileName_old, "fsched", "spcWeekly4_Height", "25"))
        WriteIni(IniFileName, "fsched", "spcWeekly5_Height", ReadIni(IniFileName_old, "fsched", "spcWeekly5_Height", "33.03"))
        WriteIni(IniFileName, "fsched", "spcWeekly6_Height", ReadIni(IniFileName_old, "fsched", "spcWeekly6_Height", "50"))

        ' Toolbar and word-wrap switches; the misspelt bnl keys are kept exactly so the readers of
        ' these keys still find them.
        WriteIni(IniFileName, "fsched", "bnlToolbarIconView", ReadIni(IniFileName_old, "fsched", "bnlToolbarIconView", "False"))
        WriteIni(IniFileName, "fsched", "bnlMonthLeftView", ReadIni(IniFileName_old, "fsched", "bnlMonthLeftView", "True"))
        WriteIni(IniFileName, "fsched", "bnlWeeklyLeftView", ReadIni(IniFileName_old, "fsched", "bnlWeeklyLeftView", "True"))
        WriteIni(IniFileName, "fsched", "blnDayWordWrap", ReadIni(IniFileName_old, "fsched", "blnDayWordWrap", "False"))
        WriteIni(IniFileName, "fsched", "blnMonthWordWrap", ReadIni(IniFileName_old, "fsched", "blnMonthWordWrap", "False"))
        ' Despite the bln prefix, this key falls back to "2", so it is treated as text like the
        ' rest.
        WriteIni(IniFileName, "fsched", "blnWeekView1234", ReadIni(IniFileName_old, "fsched", "blnWeekView1234", "2"))

        ' Last-run day stamps for each window fall back to one shared fixed stamp when the old
        ' file lacks them.
        WriteIni(IniFileName, "fsched", "MainRunYmd", ReadIni(IniFileName_old, "fsched", "MainRunYmd", "20191121"))
        WriteIni(IniFileName, "fsched", "JusoRunYmd", ReadIni(IniFileName_old, "fsched", "JusoRunYmd", "20191121"))
        WriteIni(IniFileName, "fsched", "MemoRunYmd", ReadIni(IniFileName_old, "fsched", "MemoRunYmd", "20191121"))
        WriteIni(IniFileName, "fsched", "DayMemoRunYmd", ReadIni(IniFileName_old, "fsched", "DayMemoRunYmd", "20191121"))
        WriteIni(IniFileName, "fsched", "FtpRunYmd", ReadIni(IniFileName_old, "fsched", "FtpRunYmd", "20191121"))

        WriteIni(IniFileName, "fsched", "VerCheckYmd", ReadIni(IniFileName_old, "fsched", "VerCheckYmd", "20191121"))
        WriteIni(IniFileName, "fsched", "PgmLastEndYmd", ReadIni(IniFileName_old, "fsched", "PgmLastEndYmd", "20191121"))
        ' The auto-backup counter is copied as text and falls back to "1".
        WriteIni(IniFileName, "fsched", "AutoBackupNo", ReadIni(IniFileName_old, "fsched", "AutoBackupNo", "1"))

        WriteIni(IniFileName, "fsched", "LastUpdateCheckYmd", ReadIni(IniFileName_old, "fsched", "LastUpdateCheckYmd", "20191121"))
        ' The update-check interval is the last key copied; nothing follows the copy, so nothing
        ' removes the old file.
        WriteIni(IniFileName, "fsched", "UpdateCheckInterval", ReadIni(IniFileName_old, "fsched", "UpdateCheckInterval", "3"))

    End Sub
    ' 종료
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit raises FormClosing with CloseReason.ApplicationExitCall. The main
        ' form's handler therefore goes to its non-user branch and never hides to the tray.
        ' Mono's Application.Exit raises it while holding its form list's lock, and the End there
        ' hangs: shutdown runs every form's finalizer, which waits for that lock. So the handler runs
        ' first, with the same reason; Application.Exit closes if it returns.
        FrmMain_FormClosing(Me, New FormClosingEventArgs(CloseReason.ApplicationExitCall, False))
        ' This runs only when the handler above returns, which is when Bln_DB처음연결 is false or it
        ' caught and showed an exception; otherwise End has already ended the process.
        Application.Exit()
    End Sub
    ' 잘라내기
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ' 복사
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ' 붙여넣기
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ' 연속형 배열
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' LayoutMdi rearranges only this form's MDI child windows; the form itself keeps its size.
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    ' 가로 배열
    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ' 세로 배열
    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    '창 모음
    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    '모든 창 닫기
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each child's Close raises that child's own FormClosing, which may cancel it, so some
        ' children can stay open.
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Does nothing unless Bln_DB처음연결 is set; the close then goes ahead normally. Every path that
    ''' does act ends by hiding the form or by End, and End stops the process at once, so no code
    ''' after it in the caller runs.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Until the first database connection has been made, no tray lookup, backup or upload
            ' is tried.
            If Bln_DB처음연결 Then
                If e.CloseReason = CloseReason.UserClosing Then
                    '창을 닫기버튼을 누를때 발생
                    '종료 취소
                    If Db_Open_Plag = False Then DbOpen()
                    ' The tray choice is read from the first row of T_Option; the connection is
                    ' opened first if the flag says it is closed.
                    Dim dr_temp = db.ExecuteReader("Select f_트레이종료 from T_Option")
                    ' With no row in T_Option, the reader is closed below and the program exits
                    ' rather than hiding.
                    If dr_temp.Read() = True Then
                        ' Only the exact text "1", after trimming, hides to the tray. A null
                        ' column reads as empty text, so the program exits.
                        If Trim(dr_temp.Item("f_트레이종료").ToString()) = "1" Then
                            ' The reader is closed before hiding, because Exit Sub skips the close
                            ' further down.
                            dr_temp.Close()
                            Me.Hide()
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                    ' Reached for any value other than "1", for example "0" or " 2".
                    dr_temp.Close()
                    ' The shutdown work runs while the database is still open, because Ftp종료전송
                    ' queries db.
                    Main종료시실행()
                    If Db_Open_Plag = True Then
                        Call DbClose()
                    End If
                    ' The tray icon is disposed before End so that its image leaves the
                    ' notification area, since End skips normal cleanup.
                    Nficon.Dispose()
                    End
                Else
                    '다른곳에서 이 폼을 종료시킬대 발생
                    Main종료시실행()
                    If Db_Open_Plag = True Then
                        Call DbClose()
                    End If
                    ' Same order as the user-close branch: shutdown work, then closing the
                    ' database, then the tray icon, then End.
                    Nficon.Dispose()
                    End
                End If
            End If
        Catch ex As Exception
            ' Any exception is shown and the handler returns; e.Cancel stays as it was, so the
            ' close normally proceeds with the shutdown steps left unfinished.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Public Sub Main종료시실행()
        ' The load flag is cleared first, before the settings writes and the backup.
        im_Sp_Load = False

        '///////////////////////////////////////////////////
        ' 1. Program Exit multiple condition
        '///////////////////////////////////////////////////

        If WindowState = FormWindowState.Maximized Then
            ' Only a maximised window records "Max"; minimised and normal both store empty text,
            ' so a minimised window is not reopened as minimised.
            WriteIni(IniFileName, "fsched", "PgmWinstate", "Max")
        Else
            WriteIni(IniFileName, "fsched", "PgmWinstate", "")
        End If
        ' The backup runs before the upload, and both run before FrmMain_FormClosing closes the
        ' database.
        Sub자동백업()
        ' Runs last, so holding Shift at this moment is what decides whether the upload dialog
        ' opens.
        Ftp종료전송()
    End Sub
    Private Sub Ftp종료전송()
        ' Every value starts empty and the mode starts as "0", so with no T_Option2 row no dialog
        ' opens.
        Dim strTaskHost = ""
        Dim strTaskRoot = ""
        Dim strTaskID = ""
        Dim strTaskPwd = ""
        Dim strTaskMode = "0"
        Dim strStartYmdhms As String = ""

        ' Only the first row of T_Option2 is used; any further rows are ignored.
        Dim dr As OleDbDataReader = db.ExecuteReader("Select * from T_Option2")
        If dr.Read = True Then
            ' A null value in any of these columns reads as empty text.
            strTaskHost = Trim(dr.Item("f_ftp주소").ToString())
            strTaskRoot = Trim(dr.Item("f_ftp저장폴더").ToString())
            strTaskID = Trim(dr.Item("f_ftp사용자id").ToString())
            strTaskPwd = Trim(dr.Item("f_ftp비번").ToString())
            strTaskMode = Trim(dr.Item("f_ftp연결모드").ToString())
        End If
        ' The reader is closed before the modal dialog opens, so the connection is free while it
        ' runs.
        dr.Close()
        ' The start stamp is a fixed value, not the current time.
        strStartYmdhms = "20080301101103"
        ' The dialog opens only when the trimmed mode is exactly "1" and Shift is not held; a mode
        ' of " 1" qualifies, while "2" or a Shift-held exit skips the upload.
        If strTaskMode = "1" AndAlso My.Computer.Keyboard.ShiftKeyDown = False Then
            ' Shown modally, with this form as owner, so shutdown waits here until the dialog
            ' closes.
            frmFtp.ShowDialog(Me, "종료전송", strStartYmdhms, "", strTaskHost, strTaskRoot, strTaskID, strTaskPwd)

        End If
    End Sub

End Class
