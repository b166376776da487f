Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtp시간a22 As DateTimePicker
    Friend WithEvents chk사용22 As CheckBox
    Friend WithEvents btnYChk21 As Button
    Friend WithEvents dtp시간e21 As DateTimePicker
    Friend WithEvents dtp시간d21 As DateTimePicker
    Friend WithEvents dtp시간c21 As DateTimePicker
    Friend WithEvents dtp시간b21 As DateTimePicker
    Friend WithEvents btn소리21 As Button
    Friend WithEvents chk토21 As CheckBox
    Friend WithEvents chk금21 As CheckBox
    Friend WithEvents chk목21 As CheckBox
    Friend WithEvents chk수21 As CheckBox
    Friend WithEvents chk화21 As CheckBox
    Friend WithEvents chk월21 As CheckBox
    Friend WithEvents chk일21 As CheckBox
    Friend WithEvents txt내용21 As TextBox
    Friend WithEvents dtp시간a21 As DateTimePicker
    Friend WithEvents chk사용21 As CheckBox
    Friend WithEvents btnYChk20 As Button
    Friend WithEvents dtp시간e20 As DateTimePicker
    Friend WithEvents dtp시간d20 As DateTimePicker
    Friend WithEvents dtp시간c20 As DateTimePicker
    Friend WithEvents dtp시간b20 As DateTimePicker
    Friend WithEvents btn소리20 As Button
    Friend WithEvents chk토20 As CheckBox
    Friend WithEvents chk금20 As CheckBox
    Friend WithEvents chk목20 As CheckBox
    Friend WithEvents chk수20 As CheckBox
    Friend WithEvents chk화20 As CheckBox
    Friend WithEvents chk월20 As CheckBox
    Friend WithEvents chk일20 As CheckBox
    Friend WithEvents txt내용20 As TextBox
    Friend WithEvents dtp시간a20 As DateTimePicker
    Friend WithEvents chk사용20 As CheckBox
    Friend WithEvents btnYChk19 As Button
    Friend WithEvents dtp시간e19 As DateTimePicker
    Friend WithEvents dtp시간d19 As DateTimePicker
    Friend WithEvents dtp시간c19 As DateTimePicker
    Friend WithEvents dtp시간b19 As DateTimePicker
    Friend WithEvents btn소리19 As Button
    Friend WithEvents chk토19 As CheckBox
    Friend WithEvents chk금19 As CheckBox
    Friend WithEvents chk목19 As CheckBox
End Class
