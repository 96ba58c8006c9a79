''' <summary>
''' Plays one MP3 file at a time through Windows' MCI (winmm.dll), under the alias mp3, with
''' times in milliseconds.
''' </summary>
Public Class Class1
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    Public Filename As String

    Public Sub Play()
        StopPlay()
        Send("open """ & Filename & """ type mpegvideo alias mp3")
        Send("set mp3 time format milliseconds")
        Send("play mp3")
    End Sub

    Public Sub Pause()
        Send("pause mp3")
    End Sub

    Public Sub ResumePlay()
        Send("resume mp3")
    End Sub

    Public Sub StopPlay()
        Send("stop mp3")
        Send("close mp3")
    End Sub

    Public Sub ChangePosition(ByVal seconds As Integer)
        Send("play mp3 from " & seconds * 1000)
    End Sub

    Public ReadOnly Property IsPlaying() As Boolean
        Get
            Return Send("status mp3 mode") = "playing"
        End Get
    End Property

    ''' <summary>
    ''' True once the open song has stopped at its end; with nothing open, status gives "".
    ''' </summary>
    Public ReadOnly Property EndOfSong() As Boolean
        Get
            Return Send("status mp3 mode") = "stopped" AndAlso Val(Send("status mp3 position")) >= Val(Send("status mp3 length"))
        End Get
    End Property

    Public Function GetPositioninSec() As Integer
        Return Val(Send("status mp3 position")) \ 1000
    End Function

    Public Function GetDurationInSec() As Integer
        Return Val(Send("status mp3 length")) \ 1000
    End Function

    Public Function GetFormatPosition() As String
        Return FormatSeconds(GetPositioninSec)
    End Function

    Public Function formatDuration() As String
        Return FormatSeconds(GetDurationInSec)
    End Function

    ''' <summary>
    ''' Writes one path a line, as Form1.LoadPlaylist reads it back.
    ''' </summary>
    Public Sub SavethePlaylist(ByVal fileName As String, ByVal list As ListBox)
        Using writer As New IO.StreamWriter(fileName)
            For Each song As String In list.Items
                writer.WriteLine(song)
            Next
        End Using
    End Sub

    ' Returns the text MCI answers; on an error the buffer stays blank.
    Private Function Send(ByVal command As String) As String
        Dim buffer As New String(" "c, 128)
        mciSendString(command, buffer, buffer.Length, 0)
        Return buffer.Split(Chr(0))(0).Trim
    End Function

    Private Function FormatSeconds(ByVal seconds As Integer) As String
        Return seconds \ 60 & ":" & (seconds Mod 60).ToString("00")
    End Function
End Class
