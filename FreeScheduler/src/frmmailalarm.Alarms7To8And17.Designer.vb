Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtp시간d8 As DateTimePicker
    Friend WithEvents dtp시간c8 As DateTimePicker
    Friend WithEvents dtp시간b8 As DateTimePicker
    Friend WithEvents btn소리8 As Button
    Friend WithEvents chk토8 As CheckBox
    Friend WithEvents chk금8 As CheckBox
    Friend WithEvents chk목8 As CheckBox
    Friend WithEvents chk수8 As CheckBox
    Friend WithEvents chk화8 As CheckBox
    Friend WithEvents chk월8 As CheckBox
    Friend WithEvents chk일8 As CheckBox
    Friend WithEvents txt내용8 As TextBox
    Friend WithEvents dtp시간a8 As DateTimePicker
    Friend WithEvents chk사용8 As CheckBox
    Friend WithEvents btnYChk7 As Button
    Friend WithEvents dtp시간e7 As DateTimePicker
    Friend WithEvents dtp시간d7 As DateTimePicker
    Friend WithEvents dtp시간c7 As DateTimePicker
    Friend WithEvents dtp시간b7 As DateTimePicker
    Friend WithEvents btn소리7 As Button
    Friend WithEvents chk토7 As CheckBox
    Friend WithEvents chk금7 As CheckBox
    Friend WithEvents chk목7 As CheckBox
    Friend WithEvents chk수7 As CheckBox
    Friend WithEvents chk화7 As CheckBox
    Friend WithEvents chk월7 As CheckBox
    Friend WithEvents chk일7 As CheckBox
    Friend WithEvents txt내용7 As TextBox
    Friend WithEvents dtp시간a7 As DateTimePicker
    Friend WithEvents chk사용7 As CheckBox
    Friend WithEvents btnYChk17 As Button
    Friend WithEvents dtp시간e17 As DateTimePicker
    Friend WithEvents dtp시간d17 As DateTimePicker
    Friend WithEvents dtp시간c17 As DateTimePicker
    Friend WithEvents dtp시간b17 As DateTimePicker
    Friend WithEvents btn소리17 As Button
    Friend WithEvents chk토17 As CheckBox
    Friend WithEvents chk금17 As CheckBox
    Friend WithEvents chk목17 As CheckBox
    Friend WithEvents chk수17 As CheckBox
    Friend WithEvents chk화17 As CheckBox
    Friend WithEvents chk월17 As CheckBox
    Friend WithEvents chk일17 As CheckBox
End Class
