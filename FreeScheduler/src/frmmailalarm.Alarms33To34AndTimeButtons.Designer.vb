Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnDChk27 As System.Windows.Forms.Button
    Friend WithEvents btnDChk28 As System.Windows.Forms.Button
    Friend WithEvents btnDChk29 As System.Windows.Forms.Button
    Friend WithEvents btnDChk30 As System.Windows.Forms.Button
    Friend WithEvents btnDChk31 As System.Windows.Forms.Button
    Friend WithEvents btnDChk32 As System.Windows.Forms.Button
    Friend WithEvents btnDChk33 As System.Windows.Forms.Button
    Friend WithEvents btnDChk34 As System.Windows.Forms.Button
    Friend WithEvents btnDChk18 As System.Windows.Forms.Button
    Friend WithEvents btnYChk34 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리34 As System.Windows.Forms.Button
    Friend WithEvents chk토34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일34 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용34 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용34 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk33 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리33 As System.Windows.Forms.Button
    Friend WithEvents chk토33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일33 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용33 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용33 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk32 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e32 As System.Windows.Forms.DateTimePicker
End Class
