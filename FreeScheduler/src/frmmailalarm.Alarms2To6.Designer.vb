Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk토3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일3 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용3 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용3 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk2 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리2 As System.Windows.Forms.Button
    Friend WithEvents chk토2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일2 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용2 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk6 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리6 As System.Windows.Forms.Button
    Friend WithEvents chk토6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일6 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용6 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용6 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk5 As System.Windows.Forms.Button
End Class
