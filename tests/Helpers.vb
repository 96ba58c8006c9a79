Imports System.Reflection

' The forms share one wave device and one registry key, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)).FullName
    End Function

    ''' <summary>
    ''' Writes silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz: 417 bytes and 1152 samples
    ''' each) for the given seconds, then an ID3v1 tag when a title is given.
    ''' </summary>
    Function WriteSong(ByVal folder As String, ByVal name As String, ByVal seconds As Integer, Optional ByVal title As String = Nothing, Optional ByVal artist As String = "") As String
        Dim song = Path.Combine(folder, name)
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90
        Using stream = File.Create(song)
            For i = 1 To Math.Ceiling(seconds * 44100 / 1152)
                stream.Write(frame, 0, frame.Length)
            Next
            If title IsNot Nothing Then
                Dim tag = Text.Encoding.ASCII.GetBytes("TAG" & title.PadRight(30, Chr(0)) & artist.PadRight(30, " "c) & New String(Chr(0), 65))
                stream.Write(tag, 0, tag.Length)
            End If
        End Using
        Return song
    End Function

    ' Shown and restored, as the tray's Show player leaves it.
    Function NewPlayer(ByVal ParamArray songs() As String) As Form1
        Dim player As New Form1
        player.Show()
        player.ToolStripMenuItem1.PerformClick()
        ' The wave device is one for the process: stop a song an earlier test left playing.
        player.StopPlay()
        If songs.Length > 0 Then
            Dim list = Path.Combine(NewFolder, "songs.mpc")
            File.WriteAllLines(list, songs)
            player.PlayListLocation = list
            player.LoadPlaylist()
            ' Form1_Load selects the first row of a playlist loaded at the start.
            player.lv1.Items(0).Selected = True
        End If
        Return player
    End Function

    Sub Pump(ByVal milliseconds As Integer)
        Dim watch = Stopwatch.StartNew
        Do While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Raises a control's event as the user's input would, through its protected On... method.
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType.GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(target, {e})
    End Sub
End Module
