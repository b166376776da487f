' Handles a second launch of the program: it shows a notice, then brings back the running main
' form, asking for the stored password first only when the form is hidden and the option settings
' require one.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Dim rd As OleDb.OleDbDataReader
            Dim db_Tpass As String = ""
            Dim Db_Pass As String = ""

            MsgBox("프리스케줄러가 이미 실행중인데 재 실행하였습니다." & vbCrLf & vbCrLf & "이미 실행되어 있는 프리스케줄러 <<<   " & FrmMain.Tag & "   >>> 를 활성화 합니다." & vbCrLf & vbCrLf &
                   "만약 이미 실행되어 있는 <<<   " & FrmMain.Tag & "   >>> 가 아닌 다른 프리스케줄러를 실행하고자 한다면" & vbCrLf & "이미 실행되어 있는 이프로그램을 종료 후 재실행하십시오.")

            ' A visible form is shown again at once, with no password check.
            If FrmMain.Visible = True Then
                FrmMain.Show()
                Exit Sub
            End If

            ' The option row is read from the database, so it is opened here if not already open.
            If mdl1.Db_Open_Plag = False Then DbOpen()
            rd = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
            If rd.Read Then
                Db_Pass = Trim(rd("f_비번"))
                db_Tpass = Trim(rd("f_트레이비번"))
            End If
            rd.Close()

            ' A tray password of "0" or an empty main password shows the form without login.
            If Trim(db_Tpass) = "0" Then
                FrmMain.Show()
                Exit Sub
            End If

            If Trim(Db_Pass) = "" Then
                FrmMain.Show()
                Exit Sub
            End If

            ' The flag is reset first so an earlier success cannot carry over; the form is shown
            ' only if it is true after the dialog closes.
            mdl1.blnPass_Plag = False
            frmLogin.ShowDialog(FrmMain, Db_Pass, "tray")
            If mdl1.blnPass_Plag = True Then
                FrmMain.Show()
            End If

        End Sub

    End Class

End Namespace
