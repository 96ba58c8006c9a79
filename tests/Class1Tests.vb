''' <summary>
''' Checks Class1.EndOfSong with nothing open, while playing, after the end and after closing.
''' </summary>
Public Class Class1Tests
    <Fact>
    Public Sub EndOfSongOnlyWhenTheOpenSongHasPlayedToItsEnd()
        Dim player As New Class1
        Assert.False(player.EndOfSong)
        player.Filename = WriteSong(NewFolder, "song.mp3", 1)
        player.Play()
        Assert.False(player.EndOfSong)
        ' A one-second song is 39 frames, about 1.02 s, so 1.2 s runs past its end.
        Threading.Thread.Sleep(1200)
        Assert.True(player.EndOfSong)
        player.StopPlay()
        Assert.False(player.EndOfSong)
    End Sub
End Class
