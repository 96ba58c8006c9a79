''' <summary>
''' Runs Program.Main on its own STA thread, where a timer checks a second later that the splash has
''' closed and that Form1 sits minimized and hidden, with only its tray icon showing.
''' </summary>
Public Class StartTests
    ' Sub Main runs on a thread of its own: Form1 ends it with Application.Exit.
    <Fact>
    Public Sub SubMainShowsTheSplashThenLoadsThePlayerHiddenInTheTray()
        Dim splashClosed, hiddenInTray As Boolean
        Dim start As New Threading.Thread(
            Sub()
                Dim forms = Global.IconMP3.My.Forms
                AddHandler forms.Splash.FormClosed, Sub() splashClosed = True
                Dim check As New Timer With {.Interval = 1000}
                AddHandler check.Tick, Sub()
                                           check.Stop()
                                           ' Hidden in the tray means minimized, not visible, and
                                           ' with the notify icon showing.
                                           hiddenInTray = forms.Form1.WindowState = FormWindowState.Minimized AndAlso Not forms.Form1.Visible AndAlso forms.Form1.NotifyIcon1.Visible
                                           ' Closing Form1 ends Application.Run, so Main returns
                                           ' and the thread finishes.
                                           forms.Form1.Close()
                                       End Sub
                check.Start()
                Program.Main()
            End Sub)
        ' Windows Forms needs a single-threaded apartment.
        start.SetApartmentState(Threading.ApartmentState.STA)
        start.Start()
        ' The 30-second bound makes a loop that never ends fail the test instead of hanging it.
        Assert.True(start.Join(30000))
        Assert.True(splashClosed)
        Assert.True(hiddenInTray)
    End Sub
End Class
