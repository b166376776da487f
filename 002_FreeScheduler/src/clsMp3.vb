Imports System.Text

''' <summary>
''' 음악파일(mp3, wav) 재생 : winmm 의 MCI 명령문(mciSendString)으로 열고, 재생, 일시정지, 정지, 닫기.
''' playerStatus 는 마지막 명령의 상태로, 곡이 끝나도 Running 으로 남아 폼의 반복재생 검사가 끝을 알아본다.
''' </summary>
Public Class clsMp3
    Public bRepeat As Boolean = False       '반복재생 (폼이 곡의 끝에서 다시 재생)

    Private m_Status As Player_Status = Player_Status.Stopped
    Private m_FileName As String = ""
    Private ReadOnly m_Alias As String = "norrarixMP3_" & Me.GetHashCode().ToString()

    Public ReadOnly Property playerStatus As Player_Status
        Get
            Return m_Status
        End Get
    End Property

    '재생 : 일시정지된 같은 파일은 이어서, 그 밖에는 처음부터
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

    '전체 길이 (밀리초)
    Public Function Get_TotalDuration() As Long
        Return MciStatus("length")
    End Function

    '현재 위치 (밀리초)
    Public Function Get_CurPosition() As Long
        Return MciStatus("position")
    End Function

    '밀리초를 "분:초" 로 : 65000 → "01:05"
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
