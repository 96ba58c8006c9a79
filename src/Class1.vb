''' <summary>
''' Plays one MP3 file at a time through Windows' MCI (winmm.dll), under the alias mp3, with
''' times in milliseconds.
''' </summary>
Public Class Class1
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
    Public Filename As String

    Public Sub Play()
        StopPlay()
        mciSendString("open """ & Filename & """ type mpegvideo alias mp3", Nothing, 0, 0)
        mciSendString("set mp3 time format milliseconds", Nothing, 0, 0)
        mciSendString("play mp3", Nothing, 0, 0)
    End Sub

    Public Sub Pause()
        mciSendString("pause mp3", Nothing, 0, 0)
    End Sub

    Public Sub ResumePlay()
        mciSendString("resume mp3", Nothing, 0, 0)
    End Sub

    Public Sub StopPlay()
        mciSendString("stop mp3", Nothing, 0, 0)
        mciSendString("close mp3", Nothing, 0, 0)
    End Sub

    Public Sub ChangePosition(ByVal seconds As Integer)
        mciSendString("play mp3 from " & seconds * 1000, Nothing, 0, 0)
    End Sub

    Public ReadOnly Property IsPlaying() As Boolean
        Get
            Return Status("mode") = "playing"
        End Get
    End Property

    ''' <summary>
    ''' True once the open song has stopped at its end; with nothing open, status gives "".
    ''' </summary>
    Public ReadOnly Property EndOfSong() As Boolean
        Get
            Return Status("mode") = "stopped" AndAlso Val(Status("position")) >= Val(Status("length"))
        End Get
    End Property

    Public Function GetPositioninSec() As Integer
        Return Val(Status("position")) \ 1000
    End Function

    Public Function GetDurationInSec() As Integer
        Return Val(Status("length")) \ 1000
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

    Private Function Status(ByVal item As String) As String
        Dim buffer As New String(" "c, 128)
        mciSendString("status mp3 " & item, buffer, buffer.Length, 0)
        Return buffer.Split(Chr(0))(0).Trim
    End Function

    Private Function FormatSeconds(ByVal seconds As Integer) As String
        Return seconds \ 60 & ":" & (seconds Mod 60).ToString("00")
    End Function
End Class
