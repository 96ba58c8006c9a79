''' <summary>
''' Tells the user that this copy is not registered; it takes no key and sets nothing.
''' </summary>
Public Class Register

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
