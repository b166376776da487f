Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk목27 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수27 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화27 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월27 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일27 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용27 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용27 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk26 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리26 As System.Windows.Forms.Button
    Friend WithEvents chk토26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일26 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용26 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용26 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk25 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e25 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d25 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c25 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b25 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리25 As System.Windows.Forms.Button
    Friend WithEvents chk토25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일25 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용25 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a25 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용25 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk24 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e24 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d24 As System.Windows.Forms.DateTimePicker
End Class
