Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtp시간d32 As DateTimePicker
    Friend WithEvents dtp시간c32 As DateTimePicker
    Friend WithEvents dtp시간b32 As DateTimePicker
    Friend WithEvents btn소리32 As Button
    Friend WithEvents chk토32 As CheckBox
    Friend WithEvents chk금32 As CheckBox
    Friend WithEvents chk목32 As CheckBox
    Friend WithEvents chk수32 As CheckBox
    Friend WithEvents chk화32 As CheckBox
    Friend WithEvents chk월32 As CheckBox
    Friend WithEvents chk일32 As CheckBox
    Friend WithEvents txt내용32 As TextBox
    Friend WithEvents dtp시간a32 As DateTimePicker
    Friend WithEvents chk사용32 As CheckBox
    Friend WithEvents btnYChk31 As Button
    Friend WithEvents dtp시간e31 As DateTimePicker
    Friend WithEvents dtp시간d31 As DateTimePicker
    Friend WithEvents dtp시간c31 As DateTimePicker
    Friend WithEvents dtp시간b31 As DateTimePicker
    Friend WithEvents btn소리31 As Button
    Friend WithEvents chk토31 As CheckBox
    Friend WithEvents chk금31 As CheckBox
    Friend WithEvents chk목31 As CheckBox
    Friend WithEvents chk수31 As CheckBox
    Friend WithEvents chk화31 As CheckBox
    Friend WithEvents chk월31 As CheckBox
    Friend WithEvents chk일31 As CheckBox
    Friend WithEvents txt내용31 As TextBox
    Friend WithEvents dtp시간a31 As DateTimePicker
    Friend WithEvents chk사용31 As CheckBox
    Friend WithEvents btnYChk30 As Button
    Friend WithEvents dtp시간e30 As DateTimePicker
    Friend WithEvents dtp시간d30 As DateTimePicker
    Friend WithEvents dtp시간c30 As DateTimePicker
    Friend WithEvents dtp시간b30 As DateTimePicker
    Friend WithEvents btn소리30 As Button
    Friend WithEvents chk토30 As CheckBox
    Friend WithEvents chk금30 As CheckBox
    Friend WithEvents chk목30 As CheckBox
    Friend WithEvents chk수30 As CheckBox
    Friend WithEvents chk화30 As CheckBox
    Friend WithEvents chk월30 As CheckBox
    Friend WithEvents chk일30 As CheckBox
End Class
