Public Class RegistryTests
    ' Closing a player that has the playlist loaded writes the registry, then the next start
    ' reads it back. Only FormClosing is raised: FormClosed's Application.Exit would end the
    ' message loop of the thread that later tests run on.
    Private Function RestartWith(ByVal playlist As String) As Form1
        Using before = NewPlayer()
            before.PlayListLocation = playlist
            before.PlayListLoaded = True
            Raise(before, "OnFormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
        End Using
        Dim after = NewPlayer()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(after.gstrSubKey)
        Return after
    End Function

    <Fact>
    Public Sub APlaylistLoadedBeforeClosingComesBackAtTheNextStart()
        Dim folder = NewFolder()
        Dim saved = Path.Combine(folder, "saved.mpc")
        File.WriteAllLines(saved, {WriteSong(folder, "one.mp3", 1)})
        Using player = RestartWith(saved)
            Assert.Equal("one.mp3", player.lv1.Items.Cast(Of ListViewItem).Single.Text)
            Assert.Equal("saved.mpc", player.PlayList.Text)
        End Using
    End Sub

    <Fact>
    Public Sub APlaylistFileThatIsGoneLoadsNothingAndThePlayerStillStarts()
        Using player = RestartWith(Path.Combine(NewFolder, "gone.mpc"))
            Assert.True(player.Visible)
            Assert.Equal(0, player.ListBox1.Items.Count)
        End Using
    End Sub
End Class
