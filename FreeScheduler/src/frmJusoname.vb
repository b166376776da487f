' Declares the controls and fixed values of a Windows Forms form, with no methods of its own.
' Being Partial, its members are visible to every other part of frmJusoname. Every control field
' is Friend WithEvents, so handlers elsewhere in the class can bind through Handles clauses, and
' assigning a new control to a field moves those handlers onto it. The controls fall into color
' buttons paired by suffix, text boxes, check box and combo box pairs, action buttons and labels,
' plus one string field and integer constants.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private and never assigned here, so it stays Nothing until other code of the class sets it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A single ColorDialog reference for the form, so any color button that opens it through this
    ''' field reuses one instance, whose Color property keeps the last choice between uses.
    ''' </summary>
    Friend WithEvents colordialog As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chk테두리 As System.Windows.Forms.CheckBox
    Friend WithEvents btn적용 As System.Windows.Forms.Button
    Friend WithEvents btn초기화 As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Buttons come in 글자/배경 pairs sharing a suffix: 사용자1 to 사용자6 here, then 라벨인쇄, 회사주소, 회사우편,
    ''' 자택주소, 자택우편, 기념일, 생일 and 이메일, giving 14 pairs; 홈페이지 has only a 글자 button, so code walking the
    ''' pairs by suffix finds no 배경 partner for it.
    ''' </summary>
    Friend WithEvents btn글자사용자6 As System.Windows.Forms.Button
    Friend WithEvents btn배경사용자6 As System.Windows.Forms.Button
    Friend WithEvents btn글자사용자5 As System.Windows.Forms.Button
    Friend WithEvents btn배경사용자5 As System.Windows.Forms.Button
    Friend WithEvents btn글자사용자4 As System.Windows.Forms.Button
    Friend WithEvents btn배경사용자4 As System.Windows.Forms.Button
    Friend WithEvents btn글자사용자3 As System.Windows.Forms.Button
    Friend WithEvents btn배경사용자3 As System.Windows.Forms.Button
    Friend WithEvents btn글자사용자2 As System.Windows.Forms.Button
    Friend WithEvents btn배경사용자2 As System.Windows.Forms.Button
    Friend WithEvents btn글자사용자1 As System.Windows.Forms.Button
    Friend WithEvents btn배경사용자1 As System.Windows.Forms.Button
    Friend WithEvents btn글자라벨인쇄 As System.Windows.Forms.Button
    Friend WithEvents btn배경라벨인쇄 As System.Windows.Forms.Button
    Friend WithEvents btn글자회사주소 As System.Windows.Forms.Button
    Friend WithEvents btn배경회사주소 As System.Windows.Forms.Button
    Friend WithEvents btn글자회사우편 As System.Windows.Forms.Button
    Friend WithEvents btn배경회사우편 As System.Windows.Forms.Button
    Friend WithEvents btn글자자택주소 As System.Windows.Forms.Button
    Friend WithEvents btn배경자택주소 As System.Windows.Forms.Button
    Friend WithEvents btn글자자택우편 As System.Windows.Forms.Button
    Friend WithEvents btn배경자택우편 As System.Windows.Forms.Button
    Friend WithEvents btn글자기념일 As System.Windows.Forms.Button
    Friend WithEvents btn배경기념일 As System.Windows.Forms.Button
    ''' <summary>
    ''' Text boxes exist for ten of the button suffixes (자택주소, 회사우편, 회사주소, 라벨인쇄 and 사용자1 to 사용자6);
    ''' 자택우편, 기념일, 생일, 이메일 and 홈페이지 have buttons but no text box.
    ''' </summary>
    Friend WithEvents txt자택주소 As System.Windows.Forms.TextBox
    Friend WithEvents txt회사우편 As System.Windows.Forms.TextBox
    Friend WithEvents txt회사주소 As System.Windows.Forms.TextBox
    Friend WithEvents txt라벨인쇄 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자1 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자2 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자3 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자4 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자5 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자6 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn글자생일 As System.Windows.Forms.Button
    Friend WithEvents btn배경생일 As System.Windows.Forms.Button
    Friend WithEvents btn글자이메일 As System.Windows.Forms.Button
    Friend WithEvents btn배경이메일 As System.Windows.Forms.Button
    Friend WithEvents btn글자홈페이지 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each chk짧게 check box is declared next to the combo box with the same suffix: 회사명, 우편, 직책,
    ''' 기념일 and 성명.
    ''' </summary>
    Friend WithEvents chk짧게회사명 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb회사명 As System.Windows.Forms.ComboBox
    Friend WithEvents chk짧게우편 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb우편 As System.Windows.Forms.ComboBox
    Friend WithEvents chk짧게직책 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb직책 As System.Windows.Forms.ComboBox
    Friend WithEvents chk짧게기념일 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb기념일 As System.Windows.Forms.ComboBox
    Friend WithEvents chk짧게성명 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb성명 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three btn이동 buttons and btn위치초기화 are fields distinct from btn적용, btn초기화, btnSave and
    ''' btnClose, so a handler bound to one set does not fire for the other.
    ''' </summary>
    Friend WithEvents btn이동적용 As System.Windows.Forms.Button
    Friend WithEvents btn이동확인 As System.Windows.Forms.Button
    Friend WithEvents btn이동닫기 As System.Windows.Forms.Button
    ''' <summary>
    ''' The only combo box with no chk짧게 partner.
    ''' </summary>
    Friend WithEvents cmb주소b As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btn위치초기화 As System.Windows.Forms.Button
    ''' <summary>
    ''' Label names skip numbers and are declared out of numeric order, so nothing in this code ties
    ''' a label's number to a position or to another control.
    ''' </summary>
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level means Private access; the field is Nothing until assigned, so a member
    ''' call on it before then throws NullReferenceException.
    ''' </summary>
    Dim strGubun As String

    ''' <summary>
    ''' T_n equals 20 times n, so T_1 is 20 and T_9 is 180; being Const, none can be changed at run
    ''' time.
    ''' </summary>
    Private Const T_1 As Integer = 20
    Private Const T_2 As Integer = 40
    Private Const T_3 As Integer = 60
    Private Const T_4 As Integer = 80
    Private Const T_5 As Integer = 100
    Private Const T_6 As Integer = 120
    Private Const T_7 As Integer = 140
    Private Const T_8 As Integer = 160
    Private Const T_9 As Integer = 180

    ''' <summary>
    ''' The series continues without a gap, T_10 being 200 and T_17 being 340, so inserting a value
    ''' in the middle means renumbering the rest.
    ''' </summary>
    Private Const T_10 As Integer = 200
    Private Const T_11 As Integer = 220
    Private Const T_12 As Integer = 240
    Private Const T_13 As Integer = 260
    Private Const T_14 As Integer = 280
    Private Const T_15 As Integer = 300
    Private Const T_16 As Integer = 320
    Private Const T_17 As Integer = 340

    ''' <summary>
    ''' L_2 minus L_1 is 162.
    ''' </summary>
    Private Const L_1 As Integer = 51
    Private Const L_2 As Integer = 213

    ''' <summary>
    ''' W_2 minus W_1 is also 162, the same as L_2 minus L_1, while W_3 lies between the other two
    ''' rather than after them.
    ''' </summary>
    Private Const W_1 As Integer = 105
    Private Const W_2 As Integer = 267
    Private Const W_3 As Integer = 156

End Class
