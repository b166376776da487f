Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt내용17 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a17 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용17 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk16 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리16 As System.Windows.Forms.Button
    Friend WithEvents chk토16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일16 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용16 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용16 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDChk2 As System.Windows.Forms.Button
    Friend WithEvents btnDChk3 As System.Windows.Forms.Button
    Friend WithEvents btnDChk4 As System.Windows.Forms.Button
    Friend WithEvents btnDChk5 As System.Windows.Forms.Button
    Friend WithEvents btnDChk6 As System.Windows.Forms.Button
    Friend WithEvents btnDChk7 As System.Windows.Forms.Button
    Friend WithEvents btnDChk8 As System.Windows.Forms.Button
    Friend WithEvents btnDChk9 As System.Windows.Forms.Button
    Friend WithEvents btnDChk10 As System.Windows.Forms.Button
    Friend WithEvents btnDChk11 As System.Windows.Forms.Button
    Friend WithEvents btnDChk12 As System.Windows.Forms.Button
    Friend WithEvents btnDChk13 As System.Windows.Forms.Button
    Friend WithEvents btnDChk14 As System.Windows.Forms.Button
    Friend WithEvents btnDChk15 As System.Windows.Forms.Button
    Friend WithEvents btnDChk16 As System.Windows.Forms.Button
    Friend WithEvents btnDChk17 As System.Windows.Forms.Button
    Friend WithEvents btnDChk1 As System.Windows.Forms.Button
    Friend WithEvents btnDChk19 As System.Windows.Forms.Button
    Friend WithEvents btnDChk20 As System.Windows.Forms.Button
    Friend WithEvents btnDChk21 As System.Windows.Forms.Button
    Friend WithEvents btnDChk22 As System.Windows.Forms.Button
    Friend WithEvents btnDChk23 As System.Windows.Forms.Button
    Friend WithEvents btnDChk24 As System.Windows.Forms.Button
    Friend WithEvents btnDChk25 As System.Windows.Forms.Button
    Friend WithEvents btnDChk26 As System.Windows.Forms.Button
End Class
