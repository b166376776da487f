' Shows an about dialog in one of two modes, chosen by the string passed to the ShowDialog
' overload. One mode fills txt안내 with fixed program information. The other shows a support notice,
' which can be extended by text downloaded from a web page. The mode is stored in strGubun before
' the base ShowDialog runs, so the Load handler can branch on it.
Imports System.Windows.Forms

Public Class frmAbout
    ''' <summary>
    ''' Only the ShowDialog overload sets this. If the form is shown any other way it stays Nothing,
    ''' neither branch in Load matches, and the dialog opens with an empty title and text.
    ''' </summary>
    Private strGubun As String

        ''' <summary>
        ''' The mode must be stored before the base ShowDialog is called, because Load fires inside
        ''' that call and reads strGubun.
        ''' </summary>
        Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, imGubun As String)
        strGubun = imGubun
            Me.ShowDialog(parent)
        End Sub

    Private Sub frmAbout_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
            ' The form is disposed on every close, so an instance is not reused; each display
            ' needs a new frmAbout.
            Me.Dispose()
        End Sub

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim aWeb As Net.WebClient
        aWeb = New Net.WebClient()

        Me.Text = ""
        txt안내.Text = ""

        If strGubun = "정보" Then
            ' Both modes use the same 407-pixel height, and the link label is aligned to the
            ' button's top at 335.
            Me.Height = 407
            btn확인.Top = 335
            lblLink2.Top = btn확인.Top
            txt안내.ScrollBars = System.Windows.Forms.ScrollBars.None

            txt안내.Visible = True
            txt후원.Visible = False
            Me.Text = "프리스케줄러 정보"
            txt안내.Text = vbCrLf & vbCrLf & vbCrLf &
                            "[ 프리스케줄러 안내]" & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
                            "버전 : 4.7.6  (2020.11.25)" & vbCrLf & vbCrLf & vbCrLf &
                           "프리스케줄러는 누구나 자유롭게 사용할 수 있는" & vbCrLf &
                           "무료 프로그램입니다.  제작자는 이 프로그램" & vbCrLf &
                           "사용으로 인한 어떠한 책임도 지지않습니다." & vbCrLf & vbCrLf &
                           "이메일 : contact@example.com" & vbCrLf & vbCrLf & vbCrLf &
                           "Copyright 2003. 홍길동 All rights reserved."


            txt안내.SelectionStart = 0

        ElseIf strGubun = "후원" Then
            txt안내.Visible = True
            txt후원.Visible = False
            Me.Height = 407
            btn확인.Top = 335
            lblLink2.Top = btn확인.Top
            ' Only this mode sets the box height to 308 and adds a vertical scroll bar, because
            ' the appended download can make the text longer than the box.
            txt안내.Height = 308
            Me.Text = "프리스케줄러 후원 안내"

            txt안내.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            txt안내.Text = vbCrLf & vbCrLf & "프리스케줄러를 사용해 주셔서 감사합니다." & vbCrLf & vbCrLf & vbCrLf &
                "후원계좌를 요청하시는 분들이 있어 계좌번호를 공개하지만" & vbCrLf &
                "후원하지 않는다고 부담가지실 필요는 전혀없습니다" & vbCrLf & vbCrLf &
                "후원자와 후원하지 않은 사람의 차이도 없습니다." & vbCrLf & vbCrLf & vbCrLf &
                "후원 하신분은 감사인사를 드릴 수 있도록 " & vbCrLf &
                "아래 이메일로 꼭 연락 주시면 좋겠습니다." & vbCrLf & vbCrLf & vbCrLf &
                "후원계좌 : 국민은행 000000-00-000000 " & vbCrLf & vbCrLf &
                "예금주 : 홍길동" & vbCrLf & vbCrLf &
                "이메일 : contact@example.com" & vbCrLf

            ' This lets the form paint the static text before the download blocks the UI thread.
            System.Windows.Forms.Application.DoEvents()

            Dim strSource1 As String

            ' This step is skipped when no network is reported. A WebException is swallowed, so
            ' the static text remains.
            If My.Computer.Network.IsAvailable Then
                Try
                    strSource1 = aWeb.DownloadString("http://www.scheduler-home.example/fshuwon.txt")

                    ' Downloaded text is appended only when it starts with a fixed three-character
                    ' prefix; any other content is discarded.
                    If Mid(strSource1, 1, 3) = "김철수" Then
                        txt안내.Text = txt안내.Text & vbCrLf & strSource1
                    End If
                Catch ex As Net.WebException
                End Try
            End If
            txt후원.SelectionStart = 0
        End If

        ' The client is disposed here on every path, including the information mode, where it is
        ' never used.
        aWeb.Dispose()
        btn확인.Focus()
    End Sub

    Private Sub btn확인_Click(sender As Object, e As EventArgs) Handles btn확인.Click
        Me.Close()
    End Sub

    Private Sub lblLink2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblLink2.LinkClicked
        Process_Start_Link("http://www.scheduler-home.example")
    End Sub
End Class
