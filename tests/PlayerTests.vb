''' <summary>
''' Drives Form1 as a user would and checks what it shows. Each test builds songs of known length
''' with WriteSong, opens a player through NewPlayer, and then clicks menu items, raises protected
''' input events through Raise, or calls public members. Pump keeps the message loop running so that
''' timers can tick and MCI can play in real time. The checks therefore read labels, list rows and
''' the wave volume rather than internal state.
''' </summary>
Public Class PlayerTests
    <Fact>
    Public Sub SearchDriveAddsEveryMp3BelowTheFolderWithItsTagOrFileName()
        Dim folder = NewFolder()
        ' With an ID3v1 tag, the row shows the title and artist. Without one, the row shows the
        ' file name.
        WriteSong(folder, "tagged.mp3", 1, "Title", "Artist")
        WriteSong(Directory.CreateDirectory(Path.Combine(folder, "sub")).FullName, "plain.mp3", 1)
        ' At 10 bytes, this file is shorter than a tag, so it has no tag to read and falls back to
        ' its name.
        File.WriteAllBytes(Path.Combine(folder, "short.mp3"), New Byte(9) {})
        ' This file holds "TAG" but is not an .mp3 file, so it must not appear in the list.
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "TAG")
        Using player = NewPlayer()
            player.SearchDrive(folder)
            Dim rows = player.lv1.Items.Cast(Of ListViewItem).Select(Function(row) String.Join("|", row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
            ' Ordinal order puts the uppercase "T" (0x54) before the lowercase "p" and "s", giving
            ' a fixed order for comparison.
            Assert.Equal({"Title|Artist", "plain.mp3", "short.mp3"}, rows.OrderBy(Function(r) r, StringComparer.Ordinal))
            ' ListBox1 holds the full path at the same index as the row in lv1, including for the
            ' song in the subfolder.
            Assert.Equal(Path.Combine(folder, "sub", "plain.mp3"), player.ListBox1.Items(rows.ToList.IndexOf("plain.mp3")))
            ' A cancelled folder dialog adds nothing, though it still holds the folder chosen before.
            player.FolderBrowserDialog1.SelectedPath = folder
            ' After half a second, this timer answers the modal folder dialog opened below with
            ' Cancel.
            Dim cancel As New Timer With {.Interval = 500, .Enabled = True}
            AddHandler cancel.Tick, Sub()
                                        cancel.Stop()
                                        Application.OpenForms.Cast(Of Form).Last(Function(f) f.Modal).DialogResult = DialogResult.Cancel
                                    End Sub
            ' The mouse-up on DirB opens the dialog and blocks until the timer cancels it.
            Raise(player.DirB, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal(3, player.lv1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Form2StopEndsTheSearchOfTheDefaultPlayer()
        Dim folder = NewFolder()
        WriteSong(folder, "a.mp3", 1)
        ' My.Forms default instances are shared, so Form2's Stop button reaches the same Form1
        ' that is searched here.
        Dim forms = Global.IconMP3.My.Forms
        forms.Form2.Show()
        forms.Form2.StopButton.PerformClick()
        forms.Form1.SearchDrive(folder)
        Assert.Equal(0, forms.Form1.ListBox1.Items.Count)
        ' Once the default Form1 is disposed, My.Forms builds a new one the next time it is used.
        forms.Form1.Dispose()
    End Sub

    <Fact>
    Public Sub ClickingARowShowsItsTitleByArtistAndLength()
        Dim folder = NewFolder()
        ' Three seconds is 115 frames, about 3.004 s: 3004 ms divided by 1000 gives 3, shown as
        ' "0:03".
        Using player = NewPlayer(WriteSong(folder, "plain.mp3", 1), WriteSong(folder, "tagged.mp3", 3, "Title", "Artist"))
            player.lv1.Items(0).Selected = True
            Assert.Equal("plain.mp3", player.PlayingT.Text)
            player.lv1.Items(1).Selected = True
            ' A y of 25 falls on the second row. The click updates the labels from the selected
            ' row.
            Raise(player.lv1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 25, 0))
            Assert.Equal("Title  by Artist", player.PlayingT.Text)
            Assert.Equal("Length: 0:03", player.Label7.Text)
            ' The track bar counts whole seconds, so its maximum equals the duration.
            Assert.Equal(3, player.TrackBar1.Maximum)
        End Using
    End Sub

    <Fact>
    Public Sub PlayPauseResumeAndStop()
        ' Timer2 shows the position each whole second after the start.
        Using player = NewPlayer(WriteSong(NewFolder, "song.mp3", 5))
            player.PlayIt()
            Pump(1300)
            Assert.Equal("Length: 0:05", player.Label7.Text)
            Assert.Equal("Position: 0:01", player.Label6.Text)
            ' Pausing shows the pause button and keeps Timer1 running.
            player.ToolStripMenuItem3.PerformClick()
            Assert.True(player.PPauseB.Visible And player.Timer1.Enabled)
            Pump(2500)
            player.PlayIt()
            ' About 1.3 s before the pause plus 1.4 s after it gives 2.7 s, shown as 0:02. The
            ' paused time does not count.
            Pump(1400)
            Assert.Equal("Position: 0:02", player.Label6.Text)
            player.StopToolStripMenuItem.PerformClick()
            Pump(1100)
            Assert.Equal("Position: 0:00", player.Label6.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SeekingWithTheTrackBarMovesThePosition()
        Using player = NewPlayer(WriteSong(NewFolder, "song.mp3", 5))
            player.PlayIt()
            Pump(200)
            ' Setting Value raises no Scroll event on its own, so OnScroll is raised explicitly
            ' for the seek to happen.
            player.TrackBar1.Value = 3
            Raise(player.TrackBar1, "OnScroll", EventArgs.Empty)
            Pump(1100)
            Assert.Equal("Position: 0:03", player.Label6.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NextAndPreviousTrackWhilePlaying()
        Dim folder = NewFolder()
        Using player = NewPlayer(WriteSong(folder, "one.mp3", 3), WriteSong(folder, "two.mp3", 3))
            player.PlayIt()
            ' Skipping forward from the last row stays on that row.
            player.SkipFMenuItem1.PerformClick()
            Assert.Equal("two.mp3", player.PlayingT.Text)
            player.SkipFMenuItem1.PerformClick()
            Assert.Equal("two.mp3", player.PlayingT.Text)
            player.SkipRMenuItem1.PerformClick()
            Assert.Equal("one.mp3", player.PlayingT.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AtTheEndOfASongTheNextPlaysAndRepeatOffStopsAfterTheLast()
        Dim folder = NewFolder()
        Using player = NewPlayer(WriteSong(folder, "one.mp3", 1), WriteSong(folder, "two.mp3", 1))
            player.PlayIt()
            ' The first one-second song ends and the next starts within 2.3 s.
            Pump(2300)
            Assert.Equal("two.mp3", player.PlayingT.Text)
            Pump(2000)
            ' With repeat off, the end of the last song clears the title and stops Timer2.
            Assert.Equal("", player.PlayingT.Text)
            Assert.False(player.Timer2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RepeatOnStartsTheListAgain()
        Using player = NewPlayer(WriteSong(NewFolder, "one.mp3", 1))
            ' Clicking RepeatOff turns repeat on, so a one-song list starts over.
            Raise(player.RepeatOff, "OnClick", EventArgs.Empty)
            player.PlayIt()
            Pump(2500)
            Assert.Equal("one.mp3", player.PlayingT.Text)
            Assert.True(player.Timer2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub VolumeBarSetsTheOutputAndMuteKeepsIt()
        Using player = NewPlayer()
            player.VolumeBar.Value = 30000
            ' SetVolume writes 30000 to both channels, and GetVolume reads back the low word,
            ' 30000.
            Raise(player.VolumeBar, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 30000))
            Assert.Equal(30000, Global.IconMP3.AudioMixerHelper.GetVolume)
            ' Muting keeps the current volume and sets the output to 0. Unmuting restores 30000.
            Raise(player.MuteOff, "OnClick", EventArgs.Empty)
            Assert.True(player.MuteOn.Visible And Not player.MuteOff.Visible)
            Assert.Equal(0, Global.IconMP3.AudioMixerHelper.GetVolume)
            Raise(player.MuteOn, "OnClick", EventArgs.Empty)
            Assert.True(player.MuteOff.Visible And Not player.MuteOn.Visible)
            Assert.Equal(30000, player.VolumeBar.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ASavedPlaylistOpensWithItsSongsAndName()
        Dim folder = NewFolder()
        Dim saved = Path.Combine(folder, "saved.mpc")
        Using player = NewPlayer(WriteSong(folder, "one.mp3", 1), WriteSong(folder, "two.mp3", 1))
            ' Writes one path per line, in ListBox1's order.
            Call New Class1().SavethePlaylist(saved, player.ListBox1)
        End Using
        Using player = NewPlayer()
            player.PlayListLocation = saved
            player.LoadPlaylist()
            Assert.Equal({Path.Combine(folder, "one.mp3"), Path.Combine(folder, "two.mp3")}, player.ListBox1.Items.Cast(Of String))
            Assert.Equal(2, player.lv1.Items.Count)
            ' The playlist label shows the file name of the playlist, not its path.
            Assert.Equal("saved.mpc", player.PlayList.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveSongTakesTheRowOutOfBothListsDownToAnEmptyList()
        Dim folder = NewFolder()
        Using player = NewPlayer(WriteSong(folder, "one.mp3", 1), WriteSong(folder, "two.mp3", 1))
            ' Sets the row that Remove acts on.
            player.SelectedSong = 0
            player.RemoveSongToolStripMenuItem.PerformClick()
            Assert.Equal({Path.Combine(folder, "two.mp3")}, player.ListBox1.Items.Cast(Of String))
            Assert.Equal("two.mp3", player.lv1.Items.Cast(Of ListViewItem).Single.Text)
            ' The only row, then an empty list: the player keeps running with no rows.
            player.RemoveSongToolStripMenuItem.PerformClick()
            ' A third remove acts on an empty list and must not fail.
            player.RemoveSongToolStripMenuItem.PerformClick()
            Assert.Empty(player.ListBox1.Items)
            Assert.Empty(player.lv1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub TrayShowsThePlayerAndTheWindowDragsWithTheMouse()
        Using player = NewPlayer()
            ' Clicking this picture box hides the player to the tray. The tray's menu item brings
            ' it back.
            Raise(player.PictureBox8, "OnClick", EventArgs.Empty)
            Assert.False(player.Visible)
            player.ToolStripMenuItem1.PerformClick()
            Assert.True(player.Visible)
            Raise(player, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0))
            Raise(player, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 20, 0))
            ' A drag keeps the offset grabbed at mouse-down: the window's corner sits 10, 20 up
            ' and left of the cursor.
            Assert.Equal(Control.MousePosition - New Size(10, 20), player.Location)
        End Using
    End Sub
End Class
