Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dtp시간c24 As DateTimePicker
    Friend WithEvents dtp시간b24 As DateTimePicker
    Friend WithEvents btn소리24 As Button
    Friend WithEvents chk토24 As CheckBox
    Friend WithEvents chk금24 As CheckBox
    Friend WithEvents chk목24 As CheckBox
    Friend WithEvents chk수24 As CheckBox
    Friend WithEvents chk화24 As CheckBox
    Friend WithEvents chk월24 As CheckBox
    Friend WithEvents chk일24 As CheckBox
    Friend WithEvents txt내용24 As TextBox
    Friend WithEvents dtp시간a24 As DateTimePicker
    Friend WithEvents chk사용24 As CheckBox
    Friend WithEvents btnYChk23 As Button
    Friend WithEvents dtp시간e23 As DateTimePicker
    Friend WithEvents dtp시간d23 As DateTimePicker
    Friend WithEvents dtp시간c23 As DateTimePicker
    Friend WithEvents dtp시간b23 As DateTimePicker
    Friend WithEvents btn소리23 As Button
    Friend WithEvents chk토23 As CheckBox
    Friend WithEvents chk금23 As CheckBox
    Friend WithEvents chk목23 As CheckBox
    Friend WithEvents chk수23 As CheckBox
    Friend WithEvents chk화23 As CheckBox
    Friend WithEvents chk월23 As CheckBox
    Friend WithEvents chk일23 As CheckBox
    Friend WithEvents txt내용23 As TextBox
    Friend WithEvents dtp시간a23 As DateTimePicker
    Friend WithEvents chk사용23 As CheckBox
    Friend WithEvents btnYChk22 As Button
    Friend WithEvents dtp시간e22 As DateTimePicker
    Friend WithEvents dtp시간d22 As DateTimePicker
    Friend WithEvents dtp시간c22 As DateTimePicker
    Friend WithEvents dtp시간b22 As DateTimePicker
    Friend WithEvents btn소리22 As Button
    Friend WithEvents chk토22 As CheckBox
    Friend WithEvents chk금22 As CheckBox
    Friend WithEvents chk목22 As CheckBox
    Friend WithEvents chk수22 As CheckBox
    Friend WithEvents chk화22 As CheckBox
    Friend WithEvents chk월22 As CheckBox
    Friend WithEvents chk일22 As CheckBox
    Friend WithEvents txt내용22 As TextBox
End Class
