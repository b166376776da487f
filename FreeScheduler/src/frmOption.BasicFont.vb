' Shows the basic-font button's font name, size and style in three labels, stores the style as a
' tag from 0 to 3, and draws the form and labels in that font.
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    Private Sub BtnBasicFont_Click(sender As Object, e As EventArgs) Handles BtnBasicFont.Click
        LblFontName.Text = BtnBasicFont.Font.Name
        LblFontSize.Text = BtnBasicFont.Font.Size
        ' Nothing here means style value 0, Regular; any style that adds underline or strikeout
        ' falls to the last branch and gets tag 0.
        If BtnBasicFont.Font.Style = Nothing Then
            LblFontStyle.Text = "보통"
            LblFontStyle.Tag = "0"
        ElseIf BtnBasicFont.Font.Style = FontStyle.Bold Then
            LblFontStyle.Text = "굵게"
            LblFontStyle.Tag = "1"
        ElseIf BtnBasicFont.Font.Style = FontStyle.Italic Then
            LblFontStyle.Text = "기울임"
            LblFontStyle.Tag = "2"
        ElseIf BtnBasicFont.Font.Style = (FontStyle.Bold Or FontStyle.Italic) Then
            LblFontStyle.Text = "굵게기울임"
            LblFontStyle.Tag = "3"
        Else
            LblFontStyle.Text = "보통"
            LblFontStyle.Tag = "0"
        End If
        ' The form's own Font is replaced first, then each label is given that same font.
        Font = New Font(BtnBasicFont.Font.Name, BtnBasicFont.Font.Size, BtnBasicFont.Font.Style)
        LblFontName.Font = Font
        LblFontStyle.Font = Font
        LblFontSize.Font = Font
    End Sub
End Class
