' Arranges the address-book form's labels and editors on a fixed grid, switches between the home
' and company address fields, and reloads the contact list and detail panel when the viewed group
' changes. sub위치조정 places one label/control pair from a "row-column" code, first making both
' visible and reapplying the home/company radio toggle. A group change saves the choice to the INI
' file, stores the group's code from T_Categori in Cmb조회그룹.Tag, reloads GrdJuso, clears the detail
' fields, then selects the first row and loads it. GrdSelectChangeStop is raised around each
' programmatic row selection. BonmunClear empties every detail field and rebuilds the honorific
' list from stored contacts.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

#Region "Form 변수 및 폼로드, 종료"

#End Region

    ''' <summary>
    ''' Codes have the form "N-C": row N (1 to 17) sets Top = 8 + 24*(N-1), so "6-2" gives 8 + 24*5
    ''' = 128, and column 1 puts the label at Left 6 and the control at 78, column 2 at 244 and 316.
    ''' "숨김" hides both, and any other code leaves the position as it was but both visible. Errors
    ''' are shown in a message box and not rethrown.
    ''' </summary>
    Private Sub sub위치조정(ByVal ctlLabel As Label, ByVal ctlCtrl As Control, ByVal iMPos As String)
        '항목소분류 함수에 따라 필요한 TextBox를 위치조정한다.
        '이 함수는 Open에서 항목소분류가 변경될때 또는
        '분류이름변경하는 항목이름변경에서도 사용되므로 Party ErrorHandelr()
        'ctlLabel.visible=true, ctlCtrl.Visible=true할것

        Try
            ctlLabel.Visible = True
            ctlCtrl.Visible = True
            ' This runs after both controls are made visible, so an address pair of the unselected
            ' kind is hidden again here. A "숨김" code still wins, because it is applied afterwards.
            rbtn자택주소_CheckedChanged(Nothing, Nothing)

            Select Case iMPos
                Case "숨김"
                    ctlLabel.Visible = False
                    ctlCtrl.Visible = False
                Case "1-1"
                    ctlLabel.Top = 8 : ctlCtrl.Top = 8 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "2-1"
                    ctlLabel.Top = 32 : ctlCtrl.Top = 32 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "3-1"
                    ctlLabel.Top = 56 : ctlCtrl.Top = 56 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "4-1"
                    ctlLabel.Top = 80 : ctlCtrl.Top = 80 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "5-1"
                    ctlLabel.Top = 104 : ctlCtrl.Top = 104 : ctlLabel.Left = 6 : ctlCtrl.Left = 78

                Case "6-1"
                    ctlLabel.Top = 128 : ctlCtrl.Top = 128 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "6-2"
                    ctlLabel.Top = 128 : ctlCtrl.Top = 128 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "7-1"
                    ctlLabel.Top = 152 : ctlCtrl.Top = 152 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "7-2"
                    ctlLabel.Top = 152 : ctlCtrl.Top = 152 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "8-1"
                    ctlLabel.Top = 176 : ctlCtrl.Top = 176 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "8-2"
                    ctlLabel.Top = 176 : ctlCtrl.Top = 176 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "9-1"
                    ctlLabel.Top = 200 : ctlCtrl.Top = 200 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "9-2"
                    ctlLabel.Top = 200 : ctlCtrl.Top = 200 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "10-1"
                    ctlLabel.Top = 224 : ctlCtrl.Top = 224 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "10-2"
                    ctlLabel.Top = 224 : ctlCtrl.Top = 224 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "11-1"
                    ctlLabel.Top = 248 : ctlCtrl.Top = 248 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "11-2"
                    ctlLabel.Top = 248 : ctlCtrl.Top = 248 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "12-1"
                    ctlLabel.Top = 272 : ctlCtrl.Top = 272 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "12-2"
                    ctlLabel.Top = 272 : ctlCtrl.Top = 272 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "13-1"
                    ctlLabel.Top = 296 : ctlCtrl.Top = 296 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "13-2"
                    ctlLabel.Top = 296 : ctlCtrl.Top = 296 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "14-1"
                    ctlLabel.Top = 320 : ctlCtrl.Top = 320 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "14-2"
                    ctlLabel.Top = 320 : ctlCtrl.Top = 320 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "15-1"
                    ctlLabel.Top = 344 : ctlCtrl.Top = 344 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "15-2"
                    ctlLabel.Top = 344 : ctlCtrl.Top = 344 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "16-1"
                    ctlLabel.Top = 368 : ctlCtrl.Top = 368 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "16-2"
                    ctlLabel.Top = 368 : ctlCtrl.Top = 368 : ctlLabel.Left = 244 : ctlCtrl.Left = 316

                Case "17-1"
                    ctlLabel.Top = 392 : ctlCtrl.Top = 392 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "17-2"
                    ctlLabel.Top = 392 : ctlCtrl.Top = 392 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
            End Select

            ' For the second address line only the label is moved up one 24-pixel row, while its
            ' text box keeps the slot set above.
            If ctlCtrl.Name = "txt회사주소2" Or ctlCtrl.Name = "txt자택주소2" Then
                ctlLabel.Top -= 24
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

#Region "라디오버튼으로 주소지변경"
    ''' <summary>
    ''' Handles both radio buttons and ignores sender and e, so sub위치조정 can call it with Nothing.
    ''' rbtn자택주소 alone decides which set of five address controls is shown; the other five are
    ''' hidden.
    ''' </summary>
    Private Sub rbtn자택주소_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn자택주소.CheckedChanged, rbtn회사주소.CheckedChanged
        If rbtn자택주소.Checked Then
            lbl자택우편.Visible = True
            lbl자택주소.Visible = True
            txt자택우편.Visible = True
            txt자택주소1.Visible = True
            txt자택주소2.Visible = True

            Lbl회사우편.Visible = False
            Lbl회사주소.Visible = False
            txt회사우편.Visible = False
            txt회사주소1.Visible = False
            txt회사주소2.Visible = False
        Else
            lbl자택우편.Visible = False
            lbl자택주소.Visible = False
            txt자택우편.Visible = False
            txt자택주소1.Visible = False
            txt자택주소2.Visible = False

            Lbl회사우편.Visible = True
            Lbl회사주소.Visible = True
            txt회사우편.Visible = True
            txt회사주소1.Visible = True
            txt회사주소2.Visible = True
        End If
    End Sub
#End Region


    Private Sub chk회사명탐색_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk회사명탐색.CheckedChanged
        ' Saves the checkbox state on every change, under key JuCompanyNameFind in section fsched.
        WriteIni(IniFileName, "fsched", "JuCompanyNameFind", chk회사명탐색.Checked)
    End Sub

    Private Sub Mnu항목이름변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu항목이름변경.Click
        frmJusoname.ShowDialog(Me, "이름")
    End Sub

    Private Sub Mnu항목위치변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu항목위치변경.Click
        MsgBox("윈도 비스타와 호환문제로 이기능은 일시 정지됩니다.")
    End Sub

    Private Sub Cmb조회그룹_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb조회그룹.SelectedIndexChanged
        Dim i As Integer
        Dim data As OleDb.OleDbDataReader

        ' Until iM폼완전실행이후 is set, index changes neither save to the INI file nor query the
        ' database.
        If iM폼완전실행이후 Then
            WriteIni(IniFileName, "fsched", "JuLastViewGroup", Cmb조회그룹.SelectedIndex)

            If Db_Open_Plag = False Then DbOpen()
            ' Single quotes are doubled so a group name such as O'Neil stays inside the SQL
            ' literal as 'O''Neil'.
            data = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")

            If data.Read Then
                Cmb조회그룹.Tag = data("f_코드")
            Else
                ' When no category row matches the selected name, the Tag falls back to "j0".
                Cmb조회그룹.Tag = "j0"
            End If
            data.Close()

            GrdJuso조회()

            BonmunClear()

            ' The first row is selected while GrdSelectChangeStop is True, so BonmunLoad fills the
            ' detail panel once, after selection is settled.
            If GrdJuso.Rows.Count.ToString > 0 Then
                GrdSelectChangeStop = True
                GrdJuso.ClearSelection()
                GrdJuso.Rows(0).Selected = True
                GrdSelectChangeStop = False
                BonmunLoad()
            End If

            ' GetFirstRow returns -1 when no row is selected, so an empty grid shows "0 / 0".
            ' After a reload with rows, the label reads "1 / total".
            i = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
            Lbl건수.Text = "현위치/총건수  :  " & i & " / " & GrdJuso.Rows.Count
        End If
    End Sub

    ''' <summary>
    ''' Repeats the reload steps of the group-change handler but skips the INI write, the category
    ''' lookup and the count label. It relies on Cmb조회그룹.Tag already holding the group code.
    ''' </summary>
    Sub SUB그룹변경조회()                                           '조회그룹변경->텍스트변경클릭에서 사용
        GrdJuso조회()
        BonmunClear()

        If GrdJuso.Rows.Count.ToString > 0 Then
            GrdSelectChangeStop = True
            GrdJuso.ClearSelection()
            GrdJuso.Rows(0).Selected = True
            GrdSelectChangeStop = False
            BonmunLoad()
        End If
    End Sub

    Private Sub BonmunClear()
        ' cmb그룹's index is one less than Cmb조회그룹's. View indexes 0 and 1 both map to 0, and index
        ' 3 maps to 2.
        If Cmb조회그룹.SelectedIndex <= 0 Then
            cmb그룹.SelectedIndex = 0
        Else
            cmb그룹.SelectedIndex = Cmb조회그룹.SelectedIndex - 1
        End If

        txtiMiD.Text = "" : Lbl입력일.Text = ""

        txt성명.Text = ""
        txt직책.Text = ""

        txt회사명.Text = ""
        txt부서.Text = ""
        txt회사전화.Text = ""

        txt자택전화.Text = ""

        txt휴대폰.Text = ""
        txt팩스.Text = ""
        txt홈페이지.Text = ""
        txt이메일.Text = ""

        txt생일.Text = ""
        txt기념일.Text = ""
        chk생일음력.Checked = False
        chk기념일음력.Checked = False

        txt회사우편.Text = ""
        txt회사주소1.Text = "" : txt회사주소2.Text = ""
        txt자택우편.Text = ""
        txt자택주소1.Text = "" : txt자택주소2.Text = ""

        txt사용자1.Text = "" : txt사용자2.Text = "" : txt사용자3.Text = ""
        txt사용자4.Text = "" : txt사용자5.Text = "" : txt사용자6.Text = ""

        ' The picture's Tag is cleared together with the image, and the "사진없음" label is shown in
        ' its place.
        PBSajin.Image = Nothing : PBSajin.Refresh() : PBSajin.Tag = ""
        Lbl사진없음.Text = "사진없음" : Lbl사진없음.Visible = True

        txt메모.Text = "" : txt메모2.Text = ""
        Lbl메모이름.Text = ""

        lbl일정이름.Text = ""
        ' Clears the schedule grid together with its name label.
        GrdiLjung초기화()

        '라벨존칭
        cmb라벨존칭.Text = ""
        ' The honorific list is rebuilt from scratch on every clear, so entries from other
        ' contacts saved since the last clear appear.
        cmb라벨존칭.Items.Clear()

        ' Any failure while building the list is swallowed, leaving the list empty or partly
        ' filled. db is used here without the Db_Open_Plag check done in the group-change handler.
        Try
            Dim temp As OleDb.OleDbDataReader
            ' DISTINCT with ORDER BY yields each honorific once, sorted, and only from rows whose
            ' f_삭제여부 is '0'.
            temp = db.ExecuteReader("Select distinct f_라벨인쇄존칭 from T_Juso where f_삭제여부 = '0' order by f_라벨인쇄존칭")
            Try
                Do Until temp.Read = False
                    ' Null, blank and whitespace-only honorifics are skipped, so the list holds only
                    ' real entries.
                    If IsDBNull(temp("f_라벨인쇄존칭")) OrElse Trim(temp("f_라벨인쇄존칭")) = "" Then Continue Do

                    cmb라벨존칭.Items.Add(temp("f_라벨인쇄존칭"))
                Loop
            Finally
                ' Finally closes the reader even when reading or adding an item throws.
                temp.Close()
            End Try
        Catch ex As Exception

        End Try

    End Sub


End Class
