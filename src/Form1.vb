''' <summary>
''' Runs an MP3 player window whose songs sit in two lists kept at matching indexes: ListBox1 holds
''' each file path, and lv1 shows the title and artist from the ID3v1 tag, or the file name when
''' there is no tag. PlaySong gives Vmp3 the path at SelectedSong. Timer2 then polls Vmp3 to move
''' the position bar and, when a song ends, picks the next index from the random and repeat toggles,
''' while Timer1 blinks the position during a pause. Each transport button is a pair of controls,
''' the plain one and a P-prefixed one shown while the mouse is down, and the visible one acts as
''' the state; PPauseB being shown means paused. Playlists are .mpc files read by LoadPlaylist and
''' written by Vmp3.SavethePlaylist. The last playlist path and whether it was loaded are kept under
''' gstrSubKey in the current user's registry, read at Load and written when the form closes.
''' </summary>
Public Class Form1
    Dim Info As New clsInformation
    ''' <summary>
    ''' ID3v1 starts with an empty file name; every reader below sets Filename before asking
    ''' TagExists or Value.
    ''' </summary>
    Dim Vmp3 As New Class1, ID3v1 As MP3ID3v1 = New MP3ID3v1("")
    Dim saveDialog As New SaveFileDialog
    Public PlayListLocation As String
    Dim mouseoffset As Point
    Dim itemsearch As String
    ''' <summary>
    ''' Field initializers run in declaration order, so Info already exists here; the key is
    ''' Software\company\title\Settings under HKEY_CURRENT_USER, built from Info's company and
    ''' title.
    ''' </summary>
    Public gstrSubKey As String = "Software\" & Info.AppCompanyName & "\" & Info.AppTitle & "\Settings"
    ''' <summary>
    ''' Index into both ListBox1 and lv1 of the song PlaySong plays and RemoveSongToolStripMenuItem
    ''' removes; a value below zero makes PlaySong fall back to entry 0.
    ''' </summary>
    Public SelectedSong As Integer
    Public StopSearch As Boolean 'True if we should stop the search
    ''' <summary>
    ''' Label6's text saved at the moment of pausing; Timer1 alternates the label between it and a
    ''' bare "Position:".
    ''' </summary>
    Public Flash As String
    ''' <summary>
    ''' One-shot flag set by a right-click in lv1; the next lv1_SelectedIndexChanged clears it and
    ''' skips its tag display and scrolling.
    ''' </summary>
    Public RemoveSong As Boolean
    ''' <summary>
    ''' Set when a loaded playlist gets new songs, when any song is removed, or when a save dialog
    ''' is cancelled; FormClosed offers to save only while it is True.
    ''' </summary>
    Public PlaylistChanged As Boolean
    ''' <summary>
    ''' When True at Load, the RegNow control is hidden.
    ''' </summary>
    Public Registered As Boolean
    ''' <summary>
    ''' Stored in the registry next to PlayListLocation; True at Load makes LoadPlaylist reopen that
    ''' file.
    ''' </summary>
    Public PlayListLoaded As Boolean
    ''' <summary>
    ''' WithEvents lets MuteHasChanged and VolHasChanged handle its MuteChanged and VolumeChanged
    ''' events.
    ''' </summary>
    Private WithEvents S As New Sound
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    Public Sub New()
        InitializeComponent()
        ' These handlers have no Handles clause, so they are attached here, after
        ' InitializeComponent has created the controls.
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
        AddHandler SongSelectionToolStripMenuItem.Click, AddressOf SongSelectionToolStripMenuItem_Click
        AddHandler OpenPlayListToolStripMenuItem.Click, AddressOf OpenPlayListToolStripMenuItem_Click
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Offers to save a changed playlist. On Yes the save dialog runs and the registry is
        ' written again so a newly chosen PlayListLocation is kept, then the tray icon is hidden
        ' and the application exits.
        If Me.PlaylistChanged = True Then
            If MsgBox("The playlist has been changed do you want to save the changes ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.SavePlayListToolStripMenuItem.PerformClick()
                WriteRegistry()
                NotifyIcon1.Visible = False
                Application.Exit()
            Else
                Application.Exit()
            End If
        Else
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' FormClosing runs before FormClosed, so the registry receives the PlayListLocation held
    ''' before the save prompt there; a save at that prompt writes the registry again.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteRegistry()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Single-instance check: the count includes this process, so more than one means another
        ' copy with the same executable name is running.
        Dim appName As String = Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim procCount As Integer = Diagnostics.Process.GetProcessesByName(appName).Length

        If procCount > 1 Then
            MessageBox.Show("Application Process is already open!", _
            "App.PreInstance Detected!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Application.Exit()
            ' Application.Exit does not return from this method, so Exit Sub keeps the closing
            ' copy from reading the registry and loading a playlist.
            Exit Sub
        End If
        If Me.Registered = True Then
            Me.RegNow.Visible = False
        End If

        ' ReadRegistry must run first because it sets PlayListLocation and PlayListLoaded, which
        ' the test below and LoadPlaylist use.
        ReadRegistry()

        If Me.PlayListLoaded = True Then
            LoadPlaylist()
        End If
        Me.VolumeBar.Value = AudioMixerHelper.GetVolume
        ' Starts the session with no unsaved edits, so closing without changes does not prompt.
        Me.PlaylistChanged = False

        ' The mute icons are a pair too: MuteOn shown means muted, and MuteHasChanged keeps them
        ' in step afterwards.
        If CBool(S.GetMuted) = True Then
            Me.MuteOff.Visible = False
            Me.MuteOn.Visible = True
        Else
            Me.MuteOff.Visible = True
            Me.MuteOn.Visible = False
        End If

        ' Called directly once so VolumeBar takes S.GetVolume, replacing the AudioMixerHelper
        ' value set above.
        VolHasChanged()
        Splash.Close()
        Me.lv1.Focus()
        If Me.lv1.Items.Count > 0 Then

            ' Selecting row 0 raises lv1_SelectedIndexChanged, which selects the same entry in
            ' ListBox1 and shows its tag.
            Me.lv1.Items(0).Selected = True
        End If

    End Sub

    Public Function ReturnFile(ByVal strPath As String) As String
        'Function to return just the file part of a path.
        Try
            ' GetFileName keeps the part after the last directory separator, so C:\Music\a.mp3
            ' gives a.mp3; a path it rejects gives an empty string.
            ReturnFile = System.IO.Path.GetFileName(strPath)
        Catch ex As Exception
            ReturnFile = ""
        End Try
    End Function


    Private Sub Form1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        ' A click on the form itself closes both pop-up pairs that PictureBox1 and PictureBox3
        ' open.
        Me.DirB.Visible = False
        Me.FileB.Visible = False
        Me.LoadB.Visible = False
        Me.SaveB.Visible = False
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Form1_MouseMove places the window at the mouse position plus this offset.
        mouseoffset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim msg As Message
            msg = New Message()
            msg.HWnd = Me.Handle()
            ' &HA1 is WM_NCLBUTTONDOWN and 2 is HTCAPTION, so handing this message to WndProc
            ' makes Windows drag the window as though its title bar were held; Capture is released
            ' first so the form does not keep the mouse.
            msg.Msg = &HA1
            msg.WParam = New IntPtr(2)
            Me.Capture = False
            Me.WndProc(msg)
        End If
        ' The window is also placed from the cursor and mouseoffset: e.X=10 and e.Y=5 in MouseDown
        ' give an offset of (-10,-5), so a cursor at (300,200) puts the form at (290,195).
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim newLocation As Point = Control.MousePosition
            newLocation.Offset(mouseoffset.X, mouseoffset.Y)
            Me.Location = newLocation
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Right Then

            ' The menu opens at the click point, given in form coordinates.
            ContextMenuStrip1.Show(Me, New Point(e.X, e.Y))

        End If
    End Sub

    Private Sub EXITToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXITToolStripMenuItem.Click
        If MsgBox("Do you really want to close IconMP3 ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Close raises FormClosing, which writes the registry, and then FormClosed, which may
            ' offer to save.
            Me.Close()
        End If
    End Sub

    Private Sub SavePlayListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SavePlayListToolStripMenuItem.Click
        Dim saveFiles As New SaveFileDialog
        If Me.PlaylistChanged = True Then
            ' With unsaved edits the dialog is prefilled with the loaded playlist's file name as
            ' shown in PlayList.
            saveFiles.FileName = Me.PlayList.Text
        End If
        saveFiles.Filter = "IconMP3 Playlist (*.mpc)|*.mpc"

        Dim result As DialogResult = saveFiles.ShowDialog()

        If result = DialogResult.OK Then
            ' The file written and the path recorded for the registry both come from the dialog,
            ' so the next start reloads this file.
            Vmp3.SavethePlaylist(saveFiles.FileName, Me.ListBox1)
            PlayListLocation = saveFiles.FileName
            Me.PlaylistChanged = False
            Me.PlayListLoaded = True
        Else
            ' Cancelling marks the list as changed, so a later close still offers to save.
            PlaylistChanged = True
        End If
        saveFiles.Dispose()

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Refreshes the position bar and labels from Vmp3 while a song plays. Once EndOfSong
        ' reports true, it picks the next index and restarts playback through PlaySong.
        Dim start As Boolean
        If Vmp3.IsPlaying Then
            Timer2.Enabled = True
            Me.TrackBar1.Value = Vmp3.GetPositioninSec
            Label7.Text = "Length: " & Vmp3.formatDuration
            ' Maximum is the song length in seconds and the value is the position in seconds, so
            ' one step of the bar is one second.
            Me.TrackBar1.Maximum = Vmp3.GetDurationInSec()
            Label6.Text = "Position: " & Vmp3.GetFormatPosition()
        End If

        If Vmp3.EndOfSong Then
            ' Random: Int(count * Rnd()) lies in 0..count-1, so 5 rows and Rnd 0.73 give Int(3.65)
            ' = 3. The same song can come up again, and this branch never sets start, so random
            ' play does not stop at the end of the list.
            If RandomOn.Visible = True Then
                Randomize()
                Dim nextsong = (Int(Me.lv1.Items.Count * Rnd()))
                Me.ListBox1.SelectedIndex = nextsong
                Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
            Else
                ' In order, the next index is taken, or after the last one the choice wraps to 0
                ' and start records that the list was finished; with 4 songs at index 3, 3+1 is
                ' not below 4, so index 0 is chosen.
                If Me.ListBox1.SelectedIndex + 1 < Me.ListBox1.Items.Count Then
                    Me.ListBox1.SelectedIndex += 1
                    Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
                Else
                    Me.ListBox1.SelectedIndex = 0

                    Me.lv1.Items(0).Selected = True
                    start = True
                End If

            End If

            ' Repeat on: the wrap is ignored and playback continues from index 0 below.
            If RepeatOn.Visible = True Then

            ElseIf RepeatOff.Visible = True Then
                ' Repeat off after a wrap: playback stops, the now-playing texts are cleared and
                ' the first song stays selected without playing.
                If start = True Then

                        start = False
                        Vmp3.StopPlay()
                        Timer2.Enabled = False
                        PlayingT.Text = ""
                        Me.NowPlaying.Text = ""
                        Me.TrackBar1.Value = 0
                        Me.Label6.Text = "Position: 0:00"
                        Me.Label7.Text = "Length: 0:00"

                        Me.ListBox1.SelectedIndex = 0
                        Me.lv1.Items(0).Selected = True
                    Exit Sub
                End If
            End If


            ' Every other case stops the finished song, resets the display and plays the newly
            ' selected index; SelectedSong is copied from ListBox1 because PlaySong reads only
            ' SelectedSong.
            Vmp3.StopPlay()
            Timer2.Enabled = False
            Me.TrackBar1.Value = 0
            Me.Label6.Text = "Position: 0:00"
            Me.Label7.Text = "Length: 0:00"

            SelectedSong = Me.ListBox1.SelectedIndex
            PlaySong()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Past the last entry the assignment throws ArgumentOutOfRangeException, and the
            ' selection is cleared to -1.
            Me.ListBox1.SelectedIndex = Me.ListBox1.SelectedIndex + 1
        Catch
            Me.ListBox1.SelectedIndex = -1
        End Try
        PlaySong()
    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseDown
        Label4.ForeColor = Color.Red

    End Sub

    Private Sub Label4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseUp
        Label4.ForeColor = Color.Lime
        ' The search box starts with the selected path; FindString returns the first entry that
        ' begins with the text, ignoring case, or -1, which clears the selection.
        itemsearch = InputBox("Enter Song To Look For?", "Search", Me.ListBox1.SelectedItem, 100, 100)
        Dim itemNumber As Integer
        itemNumber = ListBox1.FindString(itemsearch)
        ListBox1.SelectedIndex = itemNumber
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' From index 0 the result -1 is accepted and clears the selection; only from -1 does
            ' -2 throw, and the Catch then selects index 0.
            Me.ListBox1.SelectedIndex = Me.ListBox1.SelectedIndex - 1
        Catch
            Me.ListBox1.SelectedIndex = 0
        End Try
        PlaySong()
    End Sub

    Public Function PlaySong()

        ' Plays the ListBox1 path at SelectedSong and fills the title labels from the tag, or from
        ' the file name when there is none, then starts Timer2. With SelectedSong below zero it
        ' uses entry 0, or does nothing if either list is empty.
        If SelectedSong < 0 Then
            If ListBox1.Items.Count = 0 Or lv1.Items.Count = 0 Then
                Exit Function
            Else
                SelectedSong = 0
                Vmp3.Filename = ListBox1.Items.Item(0)
            End If
        Else
            ' From here to the end of the function a failing statement is skipped and the next one
            ' runs; the fallback branch above does not set this handler.
            On Error Resume Next
            Vmp3.Filename = Me.ListBox1.Items.Item(SelectedSong)
        End If
        Vmp3.Play()

        ID3v1.Filename = ListBox1.Items.Item(SelectedSong)

        If ID3v1.TagExists = True Then
            ID3v1.Refresh()
            TextBox1.Text = ID3v1.Value(MP3ID3v1.FrameTypes.Title)
            TextBox2.Text = ID3v1.Value(MP3ID3v1.FrameTypes.Artist)
            PlayingT.Text = TextBox1.Text & "  by " & TextBox2.Text
            NowPlaying.Text = PlayingT.Text

        Else
            PlayingT.Text = ReturnFile(Me.ListBox1.Items.Item(SelectedSong))
            NowPlaying.Text = ReturnFile(Me.ListBox1.Items.Item(SelectedSong))
        End If
        ' The tray icon's tooltip repeats the PlayingT text.
        NotifyIcon1.Text = "Now Playing: " & PlayingT.Text
        ' Timer2 keeps the bar and position label moving and handles the end of the song.
        Timer2.Enabled = True
        Label7.Text = "Length: " & Vmp3.formatDuration
        TrackBar1.Maximum = Vmp3.GetDurationInSec()

    End Function
    Public Sub ReadRegistry()
        Dim rkSoftware As Microsoft.Win32.RegistryKey
        ' OpenSubKey returns Nothing when the key is missing, so the first GetValue throws and the
        ' Catch creates the key for WriteRegistry to open later; a stored PlayListLoaded reads
        ' back as the text True or False.
        rkSoftware = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gstrSubKey, False)
        Try
            PlayListLocation = rkSoftware.GetValue("PlayList")
            PlayListLoaded = CBool(CStr(rkSoftware.GetValue("PlayListLoaded")))
            rkSoftware.Close()
        Catch ex As Exception
            Dim rkCreate As Microsoft.Win32.RegistryKey
            rkCreate = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(gstrSubKey)
            ' CreateSubKey opens the key if it already exists, so this step also works when the
            ' key was present but a read failed.
            rkCreate.Close()
            If rkSoftware IsNot Nothing Then rkSoftware.Close()

        End Try


    End Sub


    Public Sub WriteRegistry()
        Try
            Dim rkSoftware As Microsoft.Win32.RegistryKey
            ' Opens the key for writing. If it is missing, or PlayListLocation is Nothing so
            ' SetValue throws ArgumentNullException, the error is swallowed and nothing further is
            ' written.
            rkSoftware = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gstrSubKey, True)
            rkSoftware.SetValue("PlayList", PlayListLocation)
            ' A Boolean is stored as its text, True or False, which ReadRegistry turns back into a
            ' Boolean with CBool.
            rkSoftware.SetValue("PlayListLoaded", PlayListLoaded)
            rkSoftware.Close()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Restores the window that Form1_Resize1 hid on minimize.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Same restore, from a double-click on the tray icon.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
    End Sub
    Private Sub PlayB_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlayB.MouseDown
        ' Each transport button swaps to its P-prefixed control while the mouse is down; its
        ' MouseUp path swaps it back.
        PlayB.Visible = False
        PPlayB.Visible = True
    End Sub

    Private Sub PlayB_MouseUp1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlayB.MouseUp

        PlayIt()
    End Sub

    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        PlayIt()
    End Sub

    Public Sub PlayIt()
        ' PPauseB being visible means playback is paused, so Play resumes the song instead of
        ' restarting it.
        If PPauseB.Visible = True Then
            Vmp3.ResumePlay()
            PauseB.Visible = True
            PPauseB.Visible = False
            PlayB.Visible = True
            PPlayB.Visible = False
            Return
        Else
            PlayB.Visible = True
            PPlayB.Visible = False
            ' Stops the blinking of the paused position; if Vmp3 is already playing nothing more
            ' happens, otherwise PlaySong starts SelectedSong.
            Timer1.Enabled = False
            If Vmp3.IsPlaying Then
                Return
            Else
                PlaySong()
            End If
        End If
    End Sub
    Private Sub BackB_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackB.MouseDown
        BackB.Visible = False
        PBackB.Visible = True
    End Sub

    Private Sub BackB_MouseUp1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackB.MouseUp

        SkipBack()

    End Sub

    Private Sub SkipRMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipRMenuItem1.Click
        SkipBack()
    End Sub

    Public Sub SkipBack()
        BackB.Visible = True
        PBackB.Visible = False
        ' If paused, the paused song is stopped outright, so IsPlaying is false at the end and
        ' only the selection moves back.
        If PPauseB.Visible = True Then
            PauseB.Visible = True
            PPauseB.Visible = False
            StopB.Visible = True
            PStopB.Visible = False
            Vmp3.StopPlay()
            Timer2.Enabled = False
            Timer1.Enabled = False
            Me.TrackBar1.Value = 0
            Me.Label6.Text = "Position: 0:00"
            Me.Label7.Text = "Length: 0:00"
        End If

        ' With no rows there is nothing to move; at index 0 the selection stays and SelectedSong
        ' is not changed.
        If Me.lv1.Items.Count = 0 Then

            Exit Sub
        End If
        If ListBox1.SelectedIndex = 0 Then
            Exit Sub
        Else
            Try
                ' From index 3 this selects 2 in both lists; with no selection (-1), the step to
                ' -2 throws and is ignored, leaving SelectedSong at -1.
                Me.ListBox1.SelectedIndex -= 1
                Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
            Catch
            End Try
        End If
        SelectedSong = Me.ListBox1.SelectedIndex
        ' Only a song that is still playing is replaced; when stopped, the new index waits for
        ' Play.
        If Vmp3.IsPlaying = True Then
            PlaySong()
        End If
    End Sub

    Private Sub PauseB_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PauseB.MouseClick

        If Vmp3.IsPlaying = False Then
            Exit Sub
        Else
            PauseB.Visible = False
            PPauseB.Visible = True
            Vmp3.Pause()
            ' The position text at the moment of pausing is what Timer1 blinks.
            Me.Flash = Me.Label6.Text
            Timer1.Enabled = True
        End If

    End Sub

    Private Sub StopB_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StopB.MouseDown
        StopB.Visible = False
        PStopB.Visible = True
    End Sub

    Private Sub StopB_MouseUp1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StopB.MouseUp

        StopPlay()


    End Sub
    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click

        StopPlay()
    End Sub

    Public Sub StopPlay()
        ' Stopping also ends a pause: the pause pair returns to normal, so the next Play goes
        ' through PlaySong rather than ResumePlay.
        If PPauseB.Visible = True Then
            PauseB.Visible = True
            PPauseB.Visible = False
        End If
        StopB.Visible = True
        PStopB.Visible = False
        Vmp3.StopPlay()
        Timer2.Enabled = False
        Timer1.Enabled = False
        ' Only the display is reset; the selection and SelectedSong stay, so Play starts the same
        ' song again through PlaySong.
        Me.TrackBar1.Value = 0
        Me.Label6.Text = "Position: 0:00"
        Me.Label7.Text = "Length: 0:00"


    End Sub

    Private Sub ForwardB_MouseDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ForwardB.MouseDown
        ForwardB.Visible = False
        PForwardB.Visible = True
    End Sub

    Private Sub ForwardB_MouseUp1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ForwardB.MouseUp

        SkipForward()


    End Sub

    Private Sub SkipFMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipFMenuItem1.Click

        SkipForward()

    End Sub

    Public Sub SkipForward()


        ForwardB.Visible = True
        PForwardB.Visible = False
        ' Same pause handling as SkipBack: a paused song is stopped, so the move below does not
        ' start playback.
        If PPauseB.Visible = True Then
            PauseB.Visible = True
            PPauseB.Visible = False
            StopB.Visible = True
            PStopB.Visible = False
            Vmp3.StopPlay()
            Timer2.Enabled = False
            Timer1.Enabled = False
            Me.TrackBar1.Value = 0
            Me.Label6.Text = "Position: 0:00"
            Me.Label7.Text = "Length: 0:00"

        End If

        If Me.lv1.Items.Count = 0 Then

            Exit Sub
        End If
        ' At the last entry nothing moves, even with random on; with 4 rows at index 3, 3+1 = 4
        ' ends here.
        If Me.ListBox1.SelectedIndex + 1 = Me.ListBox1.Items.Count Then
            Exit Sub
        Else
            Try
                ' Random picks any index from 0 to count-1 as in Timer2_Tick, while in order moves
                ' down one; errors from setting the index are ignored.
                If RandomOn.Visible = True Then
                    Randomize()
                    Dim nextsong = (Int(Me.lv1.Items.Count * Rnd()))
                    Me.ListBox1.SelectedIndex = nextsong
                    Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
                Else
                    Me.ListBox1.SelectedIndex += 1
                    Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
                End If
            Catch
            End Try
        End If
        SelectedSong = Me.ListBox1.SelectedIndex
        If Vmp3.IsPlaying = True Then
            PlaySong()
        End If

    End Sub

    Private Sub RepeatOff_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatOff.Click
        ' Repeat and random are each a pair of controls; the visible one is the setting that
        ' Timer2_Tick and SkipForward read.
        RepeatOff.Visible = False
        RepeatOn.Visible = True

    End Sub
    Private Sub RepeatOn_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatOn.Click
        RepeatOff.Visible = True
        RepeatOn.Visible = False
    End Sub

    Private Sub RandomOn_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomOn.Click
        RandomOff.Visible = True
        RandomOn.Visible = False
    End Sub
    Private Sub RandomOff_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomOff.Click
        RandomOff.Visible = False
        RandomOn.Visible = True
    End Sub
    Private Sub TrackBar1_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' The bar value is in seconds, matching GetPositioninSec in Timer2_Tick.
        Vmp3.ChangePosition(Me.TrackBar1.Value)
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        ClearList()

    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Opens the add-songs pair (folder or files) and hides the playlist pair, so only one
        ' pop-up shows.
        LoadB.Visible = False
        SaveB.Visible = False
        DirB.Visible = True
        FileB.Visible = True
        ' Mono stacks a control shown the first time under the list; Windows keeps it on top.
        DirB.BringToFront()
        FileB.BringToFront()
    End Sub
    Private Sub FileB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileB.Click
        DirB.Visible = False
        FileB.Visible = False
        ' Runs the file-picking handler; songs are appended to the current list rather than
        ' replacing it.
        SongSelectionToolStripMenuItem.PerformClick()
        ' Only a list that came from a playlist file counts as changed, so an unsaved list never
        ' prompts on close.
        If Me.PlayListLoaded = True Then
            Me.PlaylistChanged = True
        End If

    End Sub
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        ' Opens the playlist pair (load or save) and hides the add-songs pair.
        DirB.Visible = False
        FileB.Visible = False
        LoadB.Visible = True
        SaveB.Visible = True
        ' Mono stacks a control shown the first time under the list; Windows keeps it on top.
        LoadB.BringToFront()
        SaveB.BringToFront()
    End Sub
    Private Sub LoadB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadB.Click

        ' The pair stays visible until a click on the form hides it; opening a playlist replaces
        ' the whole list.
        OpenPlayListToolStripMenuItem.PerformClick()

    End Sub
    Private Sub SaveB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveB.Click
        LoadB.Visible = False
        SaveB.Visible = False
        SavePlayListToolStripMenuItem.PerformClick()
    End Sub

    Private Sub VolumeBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VolumeBar.Scroll
        AudioMixerHelper.SetVolume(Me.VolumeBar.Value)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        AboutBox1.Show()
    End Sub

    Private Sub PPauseB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PPauseB.Click
        Vmp3.ResumePlay()
        PauseB.Visible = True
        PPauseB.Visible = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Blinks Label6 while paused by switching between a bare label and Flash; once Vmp3
        ' reports playing again, the timer turns itself off after this last toggle.
        If Vmp3.IsPlaying = True Then
            Timer1.Enabled = False
        End If
        If Me.Label6.Text = "Position:" Then
            Me.Label6.Text = Flash
        Else
            Me.Label6.Text = "Position:"
        End If
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Works as a toggle from the menu: nothing is done when the player is neither playing nor
        ' paused; PauseB visible means not paused, so it pauses, otherwise it resumes.
        If Vmp3.IsPlaying = False And PPauseB.Visible = False Then
            Exit Sub
        Else
            If PauseB.Visible = True Then
                PauseB.Visible = False
                PPauseB.Visible = True
                Vmp3.Pause()
                Me.Flash = Me.Label6.Text
                Timer1.Enabled = True
            Else
                Vmp3.ResumePlay()
                PauseB.Visible = True
                PPauseB.Visible = False
            End If

        End If


    End Sub

    Private Sub Form1_Resize1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Minimizing hides the window, leaving only the tray icon; ToolStripMenuItem1 and a
        ' double-click on the icon bring it back.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
        Else
            lv1.Focus()

        End If
    End Sub

    Private Sub RemoveSongToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveSongToolStripMenuItem.Click
        ' Removes SelectedSong from both lists at the same index, then selects the previous row,
        ' or row 0 if the first was removed. Removing index 2 of 3 selects 1, and removing index 0
        ' of 3 selects the new row 0. The current file keeps playing.
        If SelectedSong < 0 OrElse SelectedSong >= Me.ListBox1.Items.Count Then
            Exit Sub
        Else
            Me.lv1.Items(SelectedSong).Remove()
            Me.ListBox1.Items.RemoveAt(SelectedSong)
            If SelectedSong >= 1 Then
                Me.ListBox1.SelectedIndex = SelectedSong - 1
                Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
            ElseIf Me.ListBox1.Items.Count > 0 Then
                Me.ListBox1.SelectedIndex = 0
                Me.lv1.Items(Me.ListBox1.SelectedIndex).Selected = True
            End If
            ' Any removal counts as a change, whether a playlist was loaded or not.
            Me.PlaylistChanged = True
        End If
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.mp3player.example/download.html")
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' Hides to the tray without minimizing.
        Me.Hide()
    End Sub

    Private Sub PictureBox5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If MsgBox("Do you really want to close IconMP3 ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub SwapMute()
        ' When called from another thread, Invoke runs this method again on the form's thread
        ' before the mute state is changed.
        If Me.InvokeRequired Then
            Dim d As New SwapMuteCallback(AddressOf SwapMute)
            Me.Invoke(d, New Object() {})
        Else
            S.SetMuted((Not S.GetMuted) And 1)
        End If

        Exit Sub
    End Sub
    Delegate Sub SwapMuteCallback()
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuteOn.Click
        ' (Not x) And 1 turns 0 into 1 (Not 0 = -1, And 1 = 1) and 1 into 0 (Not 1 = -2, And 1 =
        ' 0); the icons change only when MuteHasChanged handles MuteChanged.
        S.SetMuted((Not S.GetMuted) And 1)
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuteOff.Click
        S.SetMuted((Not S.GetMuted) And 1)

    End Sub
    Private Sub MuteHasChanged() Handles S.MuteChanged
        If CBool(S.GetMuted) = True Then
            Me.MuteOff.Visible = False
            Me.MuteOn.Visible = True
        Else
            Me.MuteOff.Visible = True
            Me.MuteOn.Visible = False
        End If
    End Sub
    Private Sub VolHasChanged() Handles S.VolumeChanged
        ' Follows each VolumeChanged event; Load also calls this once directly.
        Me.VolumeBar.Value = S.GetVolume
    End Sub

    Private Sub RegNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegNow.Click
        Register.Show()

    End Sub

    Private Sub DirB_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DirB.MouseUp
        Me.DirB.Visible = False
        Me.FileB.Visible = False

        ' The search runs on the form's thread; Form2 is shown meanwhile, and the DoEvents calls
        ' in SearchDrive let it respond.
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' A blank path is treated like a cancel.
        If Trim(FolderBrowserDialog1.SelectedPath) = "" Then Exit Sub

        StopSearch = False
        Label3.Text = "Searching for mp3 files....."
        Form2.Show()
        SearchDrive(FolderBrowserDialog1.SelectedPath)
        Label3.Text = ""
        Form2.Hide()

        Me.Focus()
        ' After the search the first row is selected, which also shows its tag.
        If Me.ListBox1.Items.Count > 0 And lv1.Items.Count > 0 Then

            Me.ListBox1.SelectedIndex = 0
            Me.lv1.Items(0).Selected = True
        End If
        If Me.PlayListLoaded = True Then
            Me.PlaylistChanged = True
        End If
    End Sub

    Private Sub lv1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseClick

        ' While a song plays, a single click only selects. Otherwise the clicked file is opened
        ' and played, its length and title are shown, and it is stopped again at the end.
        If Vmp3.IsPlaying Then

            Exit Sub
        End If
        ' Any failing step is skipped, so the StopPlay at the end is still reached.
        On Error Resume Next
        Vmp3.Filename = Me.ListBox1.SelectedItem
        Vmp3.Play()
        ID3v1.Filename = Me.ListBox1.SelectedItem

        If ID3v1.TagExists = True Then
            ID3v1.Refresh()
            TextBox1.Text = ID3v1.Value(MP3ID3v1.FrameTypes.Title)
            TextBox2.Text = ID3v1.Value(MP3ID3v1.FrameTypes.Artist)
            PlayingT.Text = TextBox1.Text & "  by " & TextBox2.Text
            NowPlaying.Text = PlayingT.Text

        Else
            PlayingT.Text = ReturnFile(Me.ListBox1.SelectedItem)
            NowPlaying.Text = PlayingT.Text
            End If
        NotifyIcon1.Text = "Now Playing: " & PlayingT.Text
        Timer2.Enabled = True
        Label7.Text = "Length: " & Vmp3.formatDuration
        TrackBar1.Maximum = Vmp3.GetDurationInSec()
        Vmp3.StopPlay()

    End Sub

    Private Sub lv1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseDoubleClick

        ' Plays SelectedSong, which lv1_MouseUp sets from the selected row.
        PlaySong()
    End Sub


    Private Sub lv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseDown

        If Me.lv1.SelectedIndices.Count > 0 Then


            ' A right-click on a list with a selection sets RemoveSong, so the selection change
            ' that follows does not redisplay tags or scroll.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim idx = Me.lv1.SelectedIndices(0)
                lv1.Items.Item(idx).Selected = True
                RemoveSong = True
            End If

        End If

    End Sub

    Private Sub lv1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseUp
        If Not Me.lv1.SelectedIndices.Count > 0 Then

        Else
            Dim idx = Me.lv1.SelectedIndices(0)
            ' SelectedSong follows lv1 only here, in the skip methods and at the end of a song.
            Me.SelectedSong = idx
        End If
    End Sub
    Private Sub lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

        ' Mirrors the first selected lv1 row into ListBox1, relying on both lists sharing indexes.
        ' When nothing plays, the selected song's tag or file name is shown; while a song plays,
        ' those labels keep the playing song.
        If Me.lv1.SelectedIndices.Count > 0 Then

            Dim idx = Me.lv1.SelectedIndices(0)
            Me.ListBox1.SelectedIndex = idx

            If RemoveSong = True Then
                RemoveSong = False
            Else
                If Vmp3.IsPlaying = True Then

                Else
                    ID3v1.Filename = Me.ListBox1.SelectedItem

                    If ID3v1.TagExists = True Then
                        ID3v1.Refresh()
                        TextBox1.Text = ID3v1.Value(MP3ID3v1.FrameTypes.Title)
                        TextBox2.Text = ID3v1.Value(MP3ID3v1.FrameTypes.Artist)
                        PlayingT.Text = TextBox1.Text & "  by " & TextBox2.Text
                        NowPlaying.Text = PlayingT.Text
                    Else
                        PlayingT.Text = ReturnFile(Me.ListBox1.SelectedItem)
                        NowPlaying.Text = PlayingT.Text
                    End If
                End If
                ' Scrolls the row into view; this is skipped along with the display when
                ' RemoveSong was set.
                Me.lv1.Items.Item(idx).EnsureVisible()

            End If

        End If

    End Sub

    Private Sub ClearListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearListToolStripMenuItem.Click
        ClearList()
    End Sub

    Public Sub ClearList()
        ' An empty list returns before asking.
        If Me.lv1.Items.Count < 1 Then
            Exit Sub
        End If
        If MsgBox("Clear the playlist ? ", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Playback stops before the entries are cleared. The flags are reset so closing does not
        ' prompt and the registry records that no playlist is loaded, while PlayListLocation keeps
        ' the old path.
        Vmp3.StopPlay()
        ListBox1.Items.Clear()
        Me.lv1.Items.Clear()
        PlayingT.Text = ""
        Me.NowPlaying.Text = ""
        PlayList.Text = ""
        Me.Label6.Text = "Position: 0:00"
        Me.Label7.Text = "Length: 0:00"
        PlaylistChanged = False
        PlayListLoaded = False


    End Sub

    Private Sub SongSelectionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clearing FileName keeps the dialog from offering the last pick; Multiselect lets several
        ' files be added at once.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "MP3 Files (*.mp3)|*.mp3"
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            For Each song As String In OpenFileDialog1.FileNames
                AddSong(song)
            Next
        End If
    End Sub

    Private Sub OpenPlayListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim openFiles As New OpenFileDialog
        openFiles.Filter = "IconMP3 Playlist (*.mpc)|*.mpc"
        If openFiles.ShowDialog() = DialogResult.OK Then
            ' PlayListLocation is set before LoadPlaylist, which reads from it; a freshly loaded
            ' list starts with no edits.
            PlayListLocation = openFiles.FileName
            LoadPlaylist()
            PlayListLoaded = True
            PlaylistChanged = False
        End If
        openFiles.Dispose()
    End Sub

    ''' <summary>
    ''' Fills both lists from the .mpc file at PlayListLocation, one path a line as
    ''' Class1.SavethePlaylist writes it. A playlist file that is gone loads nothing.
    ''' </summary>
    Public Sub LoadPlaylist()
        ' Checked before anything is cleared, so a missing file leaves the current list as it was.
        If Not System.IO.File.Exists(PlayListLocation) Then Exit Sub
        ListBox1.Items.Clear()
        Me.lv1.Items.Clear()
        ' Every line, blank ones included, goes through AddSong as a path.
        For Each song As String In System.IO.File.ReadAllLines(PlayListLocation)
            AddSong(song)
        Next
        PlayList.Text = ReturnFile(PlayListLocation)
    End Sub

    ''' <summary>
    ''' Adds every .mp3 in the folder and its subfolders; between files the window works, so
    ''' Form2's Stop can set StopSearch, which ends the search.
    ''' </summary>
    Public Sub SearchDrive(ByVal path As String)
        ' A folder's files come before its subfolders, depth first: for Music holding a.mp3 and
        ' Rock\b.mp3, a.mp3 is added before b.mp3.
        For Each song As String In System.IO.Directory.GetFiles(path, "*.mp3")
            Application.DoEvents()
            If StopSearch = True Then Exit Sub
            AddSong(song)
        Next
        For Each folder As String In System.IO.Directory.GetDirectories(path)
            ' The flag is checked again between folders, so Stop also ends the recursion as each
            ' nested call returns.
            If StopSearch = True Then Exit Sub
            SearchDrive(folder)
        Next
    End Sub

    ' The path goes to ListBox1 and its row (Track, Artist) to lv1, at the same index.
    Private Sub AddSong(ByVal song As String)
        ' ListBox1 is filled first, and the row then added to lv1 lands at the same index.
        ListBox1.Items.Add(song)
        ID3v1.Filename = song
        If ID3v1.TagExists = True Then
            ID3v1.Refresh()
            Me.lv1.Items.Add(ID3v1.Value(MP3ID3v1.FrameTypes.Title)).SubItems.Add(ID3v1.Value(MP3ID3v1.FrameTypes.Artist))
        Else
            ' Without a tag, the row shows the file name and has no artist column.
            Me.lv1.Items.Add(ReturnFile(song))
        End If
    End Sub
End Class
