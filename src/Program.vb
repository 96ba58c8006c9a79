''' <summary>
''' Shows the splash, then runs Form1's message loop until it exits.
''' </summary>
Module Program
    Sub Main()
        Splash.Show()
        Application.Run(Form1)
    End Sub
End Module
