Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Friend WithEvents chk일14 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용14 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용14 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk13 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리13 As System.Windows.Forms.Button
    Friend WithEvents chk토13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일13 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용13 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용13 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk12 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리12 As System.Windows.Forms.Button
    Friend WithEvents chk토12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일12 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용12 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용12 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk11 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리11 As System.Windows.Forms.Button
    Friend WithEvents chk토11 As System.Windows.Forms.CheckBox
End Class
