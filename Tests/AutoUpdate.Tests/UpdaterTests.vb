Imports System.Threading
Imports AutoUpdate

' The updater's jobs, run as AutoUpdate.exe runs them: Starter.Main against the update server of
' stubs/ (Debian's python3 -m http.server on 127.0.0.1:18931). The runner runs in bin/ without an app
' domain of its own, so the UpdateServer setting is written to the running exe's config.
Public Class UpdaterTests
    Implements IDisposable

    Private ReadOnly strBin As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly strServerDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "au-server-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly strRunLog As String = IO.Path.Combine(strBin, "runapp.log")
    Private ReadOnly strUpDir As String = IO.Path.Combine(strBin, "uptest")
    Private server As Process
    Private ReadOnly messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(strServerDir)
        Dim config = Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None)
        config.AppSettings.Settings.Remove("UpdateServer")
        config.AppSettings.Settings.Add("UpdateServer", "http://127.0.0.1:18931/")
        config.Save()
        Configuration.ConfigurationManager.RefreshSection("appSettings")
        If Directory.Exists(strUpDir) Then Directory.Delete(strUpDir, True)
        Directory.CreateDirectory(strUpDir)
        For Each f In {strRunLog, IO.Path.Combine(strBin, "UpdateList.xml")}
            If File.Exists(f) Then File.Delete(f)
        Next
        ' RunApplication names this script: it logs that it was started.
        File.WriteAllText(IO.Path.Combine(strBin, "runapp.sh"), "#!/bin/sh" & vbLf & "echo started >> '" & strRunLog & "'" & vbLf)
        Process.Start("chmod", "+x """ & IO.Path.Combine(strBin, "runapp.sh") & """").WaitForExit()
        Starter.strProjectName = Nothing
        ' Each run starts with a new update form, as each start of AutoUpdate.exe does.
        AutoUpdate.My.MyProject.Forms.Form_MultiUpdate = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StopServer()
        Directory.Delete(strServerDir, True)
    End Sub

    Private Sub StartServer()
        Dim psi As New ProcessStartInfo("/usr/bin/python3", "-m http.server 18931 --bind 127.0.0.1 --directory """ & strServerDir & """")
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        psi.RedirectStandardOutput = True
        server = Process.Start(psi)
        Dim until = DateTime.Now.AddSeconds(10)
        Do While DateTime.Now < until
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", 18931)
                    Exit Do
                End Using
            Catch
                Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Private Sub StopServer()
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill() : server.WaitForExit()
        server = Nothing
    End Sub

    ' Serves an update list: each file is (name on the server, type, content, last write time[, folder]).
    Private Sub ServeList(ParamArray files As String()())
        Dim xml As New Text.StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?><UpdateList><RunApplication>runapp.sh</RunApplication>")
        For Each f In files
            File.WriteAllText(IO.Path.Combine(strServerDir, f(0)), f(2))
            xml.Append("<File><Name>" & f(0) & "</Name><Path>" & If(f.Length > 4, f(4), "uptest") & "</Path><Type>" & f(1) & "</Type><Length>" & f(2).Length & "</Length><LastWriteTime>" & f(3) & "</LastWriteTime></File>")
        Next
        File.WriteAllText(IO.Path.Combine(strServerDir, "UpdateList.xml"), xml.Append("</UpdateList>").ToString())
    End Sub

    ' Runs Starter.Main while a timer works the dialogs it opens: formAction gets the update form,
    ' and every message box is recorded and closed.
    Private Sub RunStarter(formAction As Action(Of Form_MultiUpdate))
        Dim acted As Boolean = False
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tmr.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf frm Is Form_MultiUpdate Then
                        If frm.Visible AndAlso Not acted Then acted = True : formAction(DirectCast(frm, Form_MultiUpdate))
                    ElseIf frm.Visible Then
                        ' Mono's message box draws its text itself and keeps it in msgbox_text.
                        Dim fld = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        messages.Add(frm.Text & " " & If(fld Is Nothing, "", CStr(fld.GetValue(frm))))
                        frm.Close()
                    End If
                Next
            End Sub
        tmr.Start()
        Try
            Starter.Main()
        Finally
            tmr.Stop()
            ' Main ends with Application.Exit; its quit message is taken here, not by the next run.
            Application.DoEvents()
        End Try
    End Sub

    Private Function WaitForRun() As Boolean
        Dim until = DateTime.Now.AddSeconds(10)
        Do Until File.Exists(strRunLog) OrElse DateTime.Now > until
            Thread.Sleep(100)
        Loop
        Return File.Exists(strRunLog)
    End Function

    <Fact>
    Public Sub CheckKeepsOnlyMissingOrOlderFiles()
        ' new.tx_ has no local copy; old.tx_'s local copy is older than the server's; same.tx_'s is newer.
        File.WriteAllText(IO.Path.Combine(strUpDir, "old.txt"), "old")
        File.SetLastWriteTime(IO.Path.Combine(strUpDir, "old.txt"), New DateTime(2020, 1, 20, 12, 0, 5))
        File.WriteAllText(IO.Path.Combine(strUpDir, "same.txt"), "same")
        File.SetLastWriteTime(IO.Path.Combine(strUpDir, "same.txt"), New DateTime(2020, 1, 20, 12, 0, 40))
        ServeList({"new.tx_", "txt", "n", "20200101000000"}, {"old.tx_", "txt", "o2", "20200120120010"}, {"same.tx_", "txt", "s2", "20200120120030"})
        StartServer()

        Dim listed As String() = Nothing
        RunStarter(Sub(frm)
                       listed = frm.lsvFileList.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray()
                       frm.ProCommandCtlBox("PictureBoxCls")
                   End Sub)

        Assert.Equal({"uptest\new.tx_", "uptest\old.tx_"}, listed.OrderBy(Function(s) s).ToArray())
        Assert.Equal("runapp.sh", Starter.strProjectName)
    End Sub

    <Fact>
    Public Sub UpdateDownloadsSwapsAndStartsTheProgram()
        File.WriteAllText(IO.Path.Combine(strUpDir, "data.txt"), "version 1")
        File.SetLastWriteTime(IO.Path.Combine(strUpDir, "data.txt"), New DateTime(2020, 1, 1))
        ' The same file is listed for a second folder too.
        Directory.CreateDirectory(IO.Path.Combine(strUpDir, "sub"))
        ServeList({"data.tx_", "txt", "version 2", "20300101000000"}, {"data.tx_", "txt", "version 2", "20300101000000", "uptest\sub"})
        StartServer()

        RunStarter(Sub(frm) frm.btnUpdate.PerformClick())

        Assert.Equal("version 2", File.ReadAllText(IO.Path.Combine(strUpDir, "data.txt")))
        Assert.Equal("version 2", File.ReadAllText(IO.Path.Combine(strUpDir, "sub", "data.txt")))
        Assert.False(File.Exists(IO.Path.Combine(strUpDir, "data.tx_")))
        Assert.True(WaitForRun(), "RunApplication was not started")
    End Sub

    <Fact>
    Public Sub CloseBoxCancelsAndStillStartsTheProgram()
        ServeList({"data.tx_", "txt", "version 2", "20300101000000"})
        StartServer()

        RunStarter(Sub(frm) frm.ProCommandCtlBox("PictureBoxCls"))

        Assert.Contains(messages, Function(m) m.Contains("업드이트를 취소하였습니다"))
        Assert.False(File.Exists(IO.Path.Combine(strUpDir, "data.txt")))
        Assert.True(WaitForRun(), "RunApplication was not started")
    End Sub

    <Fact>
    Public Sub NoServerShowsTheErrorAndStartsTheProgramNamedBefore()
        ' An earlier run left its UpdateList.xml; now no server answers.
        ServeList()
        File.Copy(IO.Path.Combine(strServerDir, "UpdateList.xml"), IO.Path.Combine(strBin, "UpdateList.xml"))

        RunStarter(Sub(frm) frm.ProCommandCtlBox("PictureBoxCls"))

        Assert.Contains(messages, Function(m) m.Contains("UpdateList.xml"))
        Assert.True(WaitForRun(), "the program named before was not started")
    End Sub
End Class
