Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk금11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일11 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용11 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용11 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk10 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리10 As System.Windows.Forms.Button
    Friend WithEvents chk토10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일10 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용10 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용10 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk9 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리9 As System.Windows.Forms.Button
    Friend WithEvents chk토9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일9 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용9 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용9 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk8 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e8 As System.Windows.Forms.DateTimePicker
End Class
