Public Class Form2

    Private Sub StopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopButton.Click
        ' Form1.SearchDrive checks this between files and ends the search.
        Form1.StopSearch = True
    End Sub
End Class
