Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtp시간e5 As DateTimePicker
    Friend WithEvents dtp시간d5 As DateTimePicker
    Friend WithEvents dtp시간c5 As DateTimePicker
    Friend WithEvents dtp시간b5 As DateTimePicker
    Friend WithEvents btn소리5 As Button
    Friend WithEvents chk토5 As CheckBox
    Friend WithEvents chk금5 As CheckBox
    Friend WithEvents chk목5 As CheckBox
    Friend WithEvents chk수5 As CheckBox
    Friend WithEvents chk화5 As CheckBox
    Friend WithEvents chk월5 As CheckBox
    Friend WithEvents chk일5 As CheckBox
    Friend WithEvents txt내용5 As TextBox
    Friend WithEvents dtp시간a5 As DateTimePicker
    Friend WithEvents chk사용5 As CheckBox
    Friend WithEvents btnYChk15 As Button
    Friend WithEvents dtp시간e15 As DateTimePicker
    Friend WithEvents dtp시간d15 As DateTimePicker
    Friend WithEvents dtp시간c15 As DateTimePicker
    Friend WithEvents dtp시간b15 As DateTimePicker
    Friend WithEvents btn소리15 As Button
    Friend WithEvents chk토15 As CheckBox
    Friend WithEvents chk금15 As CheckBox
    Friend WithEvents chk목15 As CheckBox
    Friend WithEvents chk수15 As CheckBox
    Friend WithEvents chk화15 As CheckBox
    Friend WithEvents chk월15 As CheckBox
    Friend WithEvents chk일15 As CheckBox
    Friend WithEvents txt내용15 As TextBox
    Friend WithEvents dtp시간a15 As DateTimePicker
    Friend WithEvents chk사용15 As CheckBox
    Friend WithEvents btnYChk14 As Button
    Friend WithEvents dtp시간e14 As DateTimePicker
    Friend WithEvents dtp시간d14 As DateTimePicker
    Friend WithEvents dtp시간c14 As DateTimePicker
    Friend WithEvents dtp시간b14 As DateTimePicker
    Friend WithEvents btn소리14 As Button
    Friend WithEvents chk토14 As CheckBox
    Friend WithEvents chk금14 As CheckBox
    Friend WithEvents chk목14 As CheckBox
    Friend WithEvents chk수14 As CheckBox
    Friend WithEvents chk화14 As CheckBox
    Friend WithEvents chk월14 As CheckBox
End Class
