Imports System.Xml.Linq
Imports FreeScheduler

' The update menu of the main window against the update server of stubs/ (serve.sh on
' 127.0.0.1:18932). On 예 the menu starts AutoUpdate.exe and ends the program (End), so the click
' runs in a runner process of its own (UpdateCheckRun below) and AutoUpdate in one of its own.
Public Class UpdateCheckTests
    Implements IDisposable

    Private ReadOnly strBin As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly strList As String = Path.Combine(strBin, "UpdateList.xml")
    Private ReadOnly server As Process

    Public Sub New()
        ' The runner's FreeScheduler code reads the runner's config; AutoUpdate reads its own.
        서버설정("xunit.console.exe.config", "http://127.0.0.1:18932/")
        서버설정("AutoUpdate.exe.config", "http://127.0.0.1:18932/")
        If File.Exists(strList) Then File.Delete(strList)
        server = Process.Start(New ProcessStartInfo(Path.Combine(strBin, "..", "stubs", "update-server", "serve.sh"), """" & strBin & """ 18932") With {.UseShellExecute = False})
        기다림(Function() Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties().GetActiveTcpListeners().Any(Function(l) l.Port = 18932))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' AutoUpdate waits for its user: the one started from bin/ is stopped by its id.
        For Each p In Process.GetProcesses()
            Try
                If File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(Path.Combine(strBin, "AutoUpdate.exe")) Then p.Kill()
            Catch
            End Try
        Next
        server.Kill()
        server.WaitForExit()
        서버설정("AutoUpdate.exe.config", "")
        If File.Exists(strList) Then File.Delete(strList)
    End Sub

    ' Sets UpdateServer in the appSettings of bin/<파일>.
    Private Sub 서버설정(파일 As String, 주소 As String)
        Dim doc = XDocument.Load(Path.Combine(strBin, 파일))
        If doc.Root.Element("appSettings") Is Nothing Then doc.Root.Add(<appSettings/>)
        doc.Root.Element("appSettings").Elements("add").Where(Function(a) a.@key = "UpdateServer").Remove()
        doc.Root.Element("appSettings").Add(<add key="UpdateServer" value=<%= 주소 %>/>)
        doc.Save(Path.Combine(strBin, 파일))
    End Sub

    <Fact>
    Public Sub UpdateMenuStartsAutoUpdateFromBin()
        Dim psi As New ProcessStartInfo("mono", "xunit.console.exe FreeScheduler.Tests.dll -noshadow -noappdomain -class FreeScheduler.Tests.UpdateCheckRun") With {.WorkingDirectory = strBin, .UseShellExecute = False}
        psi.EnvironmentVariables("FS_UPDATE_RUN") = "1"
        Assert.True(Process.Start(psi).WaitForExit(120000), "the runner did not end")

        ' AutoUpdate took bin/ as its own folder and fetched the list of the stub server there.
        Assert.True(기다림(Function() File.Exists(strList), 30), "no UpdateList.xml in bin/")
        Assert.Contains("FreeScheduler.ex_", File.ReadAllText(strList))
    End Sub
End Class

' The runner's click: 도움말 > 프리스케줄러 업데이트 확인, answering 예. Only UpdateCheckTests runs it.
Public Class UpdateCheckRun
    <Fact>
    Public Sub ClickUpdate()
        If Environment.GetEnvironmentVariable("FS_UPDATE_RUN") Is Nothing Then Return
        대화(Of Form)(New List(Of String), Nothing, Sub() 폼.FrmMain.MnuUpdate.PerformClick())
    End Sub
End Class
