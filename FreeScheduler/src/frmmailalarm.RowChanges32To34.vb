' Flags alarm rows 32 to 34 as edited whenever any of their controls change, and records a click
' that lands on the second tab. Both flags, the shared Sujung_Plag array and Page2Click, are only
' ever set to True here.
Imports System.Data.Odbc
Imports System.Data.OleDb
Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

#Region "변수선언부"
#End Region

#Region "1~34 CheckChange,MouseClick이벤트"

    Private Sub txt내용32_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp시간e32.ValueChanged, dtp시간d32.ValueChanged, dtp시간c32.ValueChanged, dtp시간b32.ValueChanged, btn소리32.TextChanged, chk토32.CheckedChanged, chk금32.CheckedChanged, chk목32.CheckedChanged, chk수32.CheckedChanged, chk화32.CheckedChanged, chk월32.CheckedChanged, chk일32.CheckedChanged, txt내용32.TextChanged, dtp시간a32.ValueChanged, chk사용32.CheckedChanged
        ' Index is the row number minus one, so row 32 uses 31; all fifteen of the row's controls,
        ' even a text change on its sound button, set this one flag.
        Sujung_Plag(31) = True
    End Sub

    Private Sub txt내용33_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp시간e33.ValueChanged, dtp시간d33.ValueChanged, dtp시간c33.ValueChanged, dtp시간b33.ValueChanged, btn소리33.TextChanged, chk토33.CheckedChanged, chk금33.CheckedChanged, chk목33.CheckedChanged, chk수33.CheckedChanged, chk화33.CheckedChanged, chk월33.CheckedChanged, chk일33.CheckedChanged, txt내용33.TextChanged, dtp시간a33.ValueChanged, chk사용33.CheckedChanged
        ' Row 33 maps to index 32.
        Sujung_Plag(32) = True
    End Sub

    Private Sub txt내용34_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp시간e34.ValueChanged, dtp시간d34.ValueChanged, dtp시간c34.ValueChanged, dtp시간b34.ValueChanged, btn소리34.TextChanged, chk토34.CheckedChanged, chk금34.CheckedChanged, chk목34.CheckedChanged, chk수34.CheckedChanged, chk화34.CheckedChanged, chk월34.CheckedChanged, chk일34.CheckedChanged, txt내용34.TextChanged, dtp시간a34.ValueChanged, chk사용34.CheckedChanged
        ' Row 34 maps to index 33.
        Sujung_Plag(33) = True
    End Sub

#End Region

    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        ' Index 1 is the second tab; clicks on other tabs leave Page2Click as it was.
        If TabControl1.SelectedIndex = 1 Then
            Page2Click = True
        End If
    End Sub

End Class
