' Stand-in for winmm.dll's mciSendString, the MCI command-string interface clsMp3 plays sound
' through. winmm.dll and a sound device do not exist under Mono; this keeps, for each opened
' alias, what the device would report: the file, its mode (playing, paused, stopped), its
' position and its length in milliseconds. The length is read from a WAV header where there is
' one, else estimated from the file's size at 128 kbit/s. No sound is made.
Imports System.IO
Imports System.Text

Friend Module Winmm
    Private Const MCIERR_UNRECOGNIZED_COMMAND As Integer = 261
    Private Const MCIERR_INVALID_DEVICE_NAME As Integer = 263
    Private Const MCIERR_FILE_NOT_FOUND As Integer = 275
    Private Const MCIERR_MISSING_PARAMETER As Integer = 273
    Private Const MCIERR_DUPLICATE_ALIAS As Integer = 289

    Private Class MciDevice
        Public FileName As String
        Public Length As Long
        Public Mode As String = "stopped"
        Private StartPos As Long
        Private ReadOnly Clock As New Stopwatch

        ' Position in milliseconds; a playing device stops at its end.
        Public Function Position() As Long
            Dim p As Long = StartPos + Clock.ElapsedMilliseconds
            If Mode = "playing" AndAlso p >= Length Then
                Clock.Reset()
                StartPos = Length
                Mode = "stopped"
                Return Length
            End If
            Return Math.Min(p, Length)
        End Function

        Public Sub Play(ByVal fromPos As Long)
            StartPos = Math.Max(0, Math.Min(fromPos, Length))
            Clock.Restart()
            Mode = "playing"
        End Sub

        Public Sub Halt(ByVal newMode As String)
            StartPos = Position()
            Clock.Reset()
            Mode = newMode
        End Sub

        Public Sub Seek(ByVal pos As Long)
            Clock.Reset()
            StartPos = pos
            Mode = "stopped"
        End Sub
    End Class

    Private ReadOnly Devices As New Dictionary(Of String, MciDevice)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' The callback window and buffer length are ignored: no notify message is posted, and a status
    ''' answer is written in full rather than cut to the given length.
    ''' </summary>
    Friend Function mciSendString(ByVal lpstrCommand As String, ByVal lpstrReturnString As StringBuilder, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer
        Dim words As List(Of String) = SplitCommand(lpstrCommand)
        Dim dev As MciDevice = Nothing
        If words.Count < 2 Then Return MCIERR_MISSING_PARAMETER

        SyncLock Devices
            Dim verb As String = words(0).ToLowerInvariant()
            If verb = "open" Then Return OpenDevice(words)
            If Not Devices.TryGetValue(words(1), dev) Then Return MCIERR_INVALID_DEVICE_NAME

            Select Case verb
                Case "play"
                    Dim fromPos As Long = dev.Position()
                    ' Only "from" is read; "to" and "wait" are ignored, so play never stops early
                    ' or blocks as MCI would.
                    Dim i As Integer = words.FindIndex(Function(w) w.ToLowerInvariant() = "from")
                    If i > 0 AndAlso i + 1 < words.Count Then fromPos = CLng(Val(words(i + 1)))
                    dev.Play(fromPos)
                Case "resume"
                    If dev.Mode = "paused" Then dev.Play(dev.Position())
                Case "pause"
                    If dev.Mode = "playing" Then dev.Halt("paused")
                Case "stop"
                    dev.Halt("stopped")
                ' Whatever follows the alias, such as "to end" or a position, still lands at 0
                ' here, where MCI seeks to that point.
                Case "seek"
                    ' clsMp3 seeks "to start" only.
                    dev.Seek(0)
                ' "close all" is taken as an alias and fails with the invalid-device code, where
                ' MCI closes every open device.
                Case "close"
                    Devices.Remove(words(1))
                Case "set"
                    ' Time format and audio settings: milliseconds is the only format kept.
                Case "status"
                    If words.Count < 3 Then Return MCIERR_MISSING_PARAMETER
                    Dim answer As String
                    ' Items such as mode, which MCI answers, return the unrecognized-command code
                    ' here.
                    Select Case words(2).ToLowerInvariant()
                        Case "length" : answer = dev.Length.ToString()
                        Case "position" : answer = dev.Position().ToString()
                        Case Else : Return MCIERR_UNRECOGNIZED_COMMAND
                    End Select
                    If lpstrReturnString IsNot Nothing Then
                        lpstrReturnString.Length = 0
                        lpstrReturnString.Append(answer)
                    End If
                Case Else
                    Return MCIERR_UNRECOGNIZED_COMMAND
            End Select
        End SyncLock
        Return 0
    End Function

    ' open "file" [type t] [alias a]
    Private Function OpenDevice(ByVal words As List(Of String)) As Integer
        Dim fileName As String = words(1).Replace("\"c, Path.DirectorySeparatorChar)
        Dim aliasName As String = words(1)
        Dim i As Integer = words.FindIndex(Function(w) w.ToLowerInvariant() = "alias")
        If i > 0 AndAlso i + 1 < words.Count Then aliasName = words(i + 1)

        If Not File.Exists(fileName) Then Return MCIERR_FILE_NOT_FOUND
        If Devices.ContainsKey(aliasName) Then Return MCIERR_DUPLICATE_ALIAS
        Devices(aliasName) = New MciDevice With {.FileName = fileName, .Length = ReadLength(fileName)}
        Return 0
    End Function

    ' Length in milliseconds: a WAV file's data size over its byte rate, else the size at 128 kbit/s.
    Private Function ReadLength(ByVal fileName As String) As Long
        Try
            Using r As New BinaryReader(File.OpenRead(fileName))
                If r.BaseStream.Length >= 12 AndAlso Encoding.ASCII.GetString(r.ReadBytes(4)) = "RIFF" Then
                    r.ReadInt32()
                    If Encoding.ASCII.GetString(r.ReadBytes(4)) = "WAVE" Then
                        Dim byteRate As Integer = 0
                        While r.BaseStream.Position + 8 <= r.BaseStream.Length
                            Dim id As String = Encoding.ASCII.GetString(r.ReadBytes(4))
                            Dim size As Integer = r.ReadInt32()
                            If id = "fmt " Then
                                r.ReadBytes(8)
                                byteRate = r.ReadInt32()
                                r.BaseStream.Seek(size - 12 + (size And 1), SeekOrigin.Current)
                            ElseIf id = "data" Then
                                If byteRate > 0 Then Return CLng(size) * 1000 \ byteRate
                                Exit While
                            Else
                                r.BaseStream.Seek(size + (size And 1), SeekOrigin.Current)
                            End If
                        End While
                    End If
                End If
            End Using
        Catch ex As Exception
        End Try
        Return New FileInfo(fileName).Length * 8 \ 128
    End Function

    ' Words of a command string; a "quoted" word keeps its spaces.
    Private Function SplitCommand(ByVal command As String) As List(Of String)
        Dim words As New List(Of String)
        Dim i As Integer = 0
        command = If(command, "")
        While i < command.Length
            If command(i) = " "c Then
                i += 1
            ElseIf command(i) = """"c Then
                Dim j As Integer = command.IndexOf(""""c, i + 1)
                If j < 0 Then j = command.Length
                words.Add(command.Substring(i + 1, j - i - 1))
                i = j + 1
            Else
                Dim j As Integer = command.IndexOf(" "c, i)
                If j < 0 Then j = command.Length
                words.Add(command.Substring(i, j - i))
                i = j
            End If
        End While
        Return words
    End Function
End Module
