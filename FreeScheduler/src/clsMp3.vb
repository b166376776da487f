Imports System.Text

''' <summary>
''' Plays sound files (mp3, wav) through winmm's MCI command strings (mciSendString). playerStatus
''' is the state of the last command: it stays Running at the end, where the form checks for repeat.
''' </summary>
Public Class clsMp3
    Public bRepeat As Boolean = False       ' Repeat (the form replays at the end)

    Private m_Status As Player_Status = Player_Status.Stopped
    Private m_FileName As String = ""
    Private ReadOnly m_Alias As String = "norrarixMP3_" & Me.GetHashCode().ToString()

    Public ReadOnly Property playerStatus As Player_Status
        Get
            Return m_Status
        End Get
    End Property

    ' Plays: a paused same file resumes, anything else starts from the beginning.
    Public Sub Play_MP3(ByVal strFileName As String)
        If m_Status = Player_Status.Paused AndAlso strFileName = m_FileName Then
            If mciSendString("resume " & m_Alias, Nothing, 0, IntPtr.Zero) = 0 Then
                m_Status = Player_Status.Running
            End If
            Exit Sub
        End If

        Close_MP3()
        If mciSendString("open """ & strFileName & """ type mpegvideo alias " & m_Alias, Nothing, 0, IntPtr.Zero) <> 0 Then
            Exit Sub
        End If
        m_FileName = strFileName
        mciSendString("set " & m_Alias & " time format milliseconds", Nothing, 0, IntPtr.Zero)
        If mciSendString("play " & m_Alias & " from 0", Nothing, 0, IntPtr.Zero) = 0 Then
            m_Status = Player_Status.Running
        End If
    End Sub

    Public Sub Pause_MP3()
        If mciSendString("pause " & m_Alias, Nothing, 0, IntPtr.Zero) = 0 Then
            m_Status = Player_Status.Paused
        End If
    End Sub

    Public Sub Stop_MP3()
        mciSendString("stop " & m_Alias, Nothing, 0, IntPtr.Zero)
        mciSendString("seek " & m_Alias & " to start", Nothing, 0, IntPtr.Zero)
        m_Status = Player_Status.Stopped
    End Sub

    Public Sub Close_MP3()
        mciSendString("close " & m_Alias, Nothing, 0, IntPtr.Zero)
        m_FileName = ""
        m_Status = Player_Status.Stopped
    End Sub

    ' Total length (ms)
    Public Function Get_TotalDuration() As Long
        Return MciStatus("length")
    End Function

    ' Current position (ms)
    Public Function Get_CurPosition() As Long
        Return MciStatus("position")
    End Function

    ' Milliseconds as "mm:ss": 65000 -> "01:05"
    Public Function Convert_Position_To_Time(ByVal iPosition As Integer) As String
        Dim iSec As Integer = iPosition \ 1000
        Return Format(iSec \ 60, "00") & ":" & Format(iSec Mod 60, "00")
    End Function

    Private Function MciStatus(ByVal strItem As String) As Long
        Dim sb As New StringBuilder(128)
        If mciSendString("status " & m_Alias & " " & strItem, sb, sb.Capacity, IntPtr.Zero) <> 0 Then
            Return 0
        End If
        Return CLng(Val(sb.ToString()))
    End Function
End Class
