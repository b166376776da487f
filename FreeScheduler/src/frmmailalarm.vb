<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls sharing a numeric suffix form one group. The shown 19 group has four day
    ''' checkboxes, a text box, one DateTimePicker and a checkbox named with 사용.
    ''' </summary>
    Friend WithEvents chk수19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일19 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용19 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a19 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-clause
    ''' handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents chk사용19 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The 18 group has more members than the 19 group: four extra DateTimePickers lettered b to e,
    ''' plus two buttons.
    ''' </summary>
    Friend WithEvents btnYChk18 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리18 As System.Windows.Forms.Button
    Friend WithEvents chk토18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일18 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용18 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a18 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Label2 has no numeric suffix, so it belongs to neither numbered group.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk사용18 As System.Windows.Forms.CheckBox

End Class
