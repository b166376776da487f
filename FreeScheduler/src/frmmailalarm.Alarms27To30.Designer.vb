Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt내용30 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a30 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용30 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk29 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리29 As System.Windows.Forms.Button
    Friend WithEvents chk토29 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금29 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목29 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수29 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화29 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월29 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일29 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용29 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용29 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk28 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e28 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d28 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c28 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b28 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리28 As System.Windows.Forms.Button
    Friend WithEvents chk토28 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금28 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목28 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수28 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화28 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월28 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일28 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용28 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a28 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용28 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk27 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리27 As System.Windows.Forms.Button
    Friend WithEvents chk토27 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금27 As System.Windows.Forms.CheckBox
End Class
