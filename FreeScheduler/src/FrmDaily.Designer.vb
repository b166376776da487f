<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDaily
    Inherits System.Windows.Forms.Form

    Private Str이전날짜 As Date
    Private Str달력이전시작날짜 As Date
    Private bln스레드실행중 As Boolean

    Private MCalen_W As Double
    Private MCalen_H As Double
    Private bnlDayFirstRun As Boolean

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CMU일정 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu일정추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정수정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMU추진 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu추진추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진수정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMU특기 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu특기사항관리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정완료표시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu완료표시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu글자굵게 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정링크 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu칼럼선택 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu시간 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu종료시간 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu우선순위 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu카테고리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정내용 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu알람 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu링크 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu반복기간 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu예고 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu완료 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu기본상태로 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진칼럼선택 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진우선순위 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진카테고리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진내용 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진시작일시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진예정일시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진완료 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진상태 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu추진기본상태로복원 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정링크1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정링크2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정링크3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정링크4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정링크5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일정내용한줄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu오늘일정인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크연결 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진링크5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진완료표시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진글자굵게 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu추진내용한줄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기칼럼 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크칼럼 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu특기칼럼기본상태 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기링크5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu예고일이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmuCalen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu이전달 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu이전해 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu다음해 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu주번호표시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuC일정추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu다음달 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Cmu일메모 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu일메모추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일메모삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일메모인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmu월메모 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu월메모추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu월메모삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu월메모인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuC일메모추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuC월메모추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuC추진사항추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Spc1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PnlCalen As System.Windows.Forms.Panel
    Friend WithEvents MCalen As System.Windows.Forms.MonthCalendar
    Friend WithEvents txt월별메모 As System.Windows.Forms.TextBox
    Friend WithEvents txt일별메모 As System.Windows.Forms.TextBox
    Friend WithEvents Grd추진사항 As System.Windows.Forms.DataGridView
    Friend WithEvents Grd특기사항 As System.Windows.Forms.DataGridView
    Friend WithEvents Grd할일 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu추진사항인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu완료숨김 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu날짜우측정렬 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu월별보기이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu달력에서월별보기이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu달력날짜빠른이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일정복사 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일정이동및복사 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tmr특기알람임시 As System.Windows.Forms.Timer
    Friend WithEvents ToolTipCell As System.Windows.Forms.ToolTip
    Friend WithEvents mnuDayWordWrap As ToolStripMenuItem
    Friend WithEvents MnuDayMemoScrollBar As ToolStripMenuItem
    Friend WithEvents mnuMonthWordWrap As ToolStripMenuItem
    Friend WithEvents MnuMonthMemoScrollBar As ToolStripMenuItem
    Friend WithEvents pnlDayMemo As Panel
    Friend WithEvents lblDayMe As Label
    Friend WithEvents pnlMonthMemo As Panel
    Friend WithEvents lblMonthMe As Label
End Class
