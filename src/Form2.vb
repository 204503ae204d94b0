''' <summary>
''' Closes the about dialog when its OK button is clicked.
''' </summary>
Public Class Form2

    Private Sub btnAboutOK_MouseClick(sender As Object, e As MouseEventArgs) Handles btnAboutOK.MouseClick
        Me.Close()
    End Sub
End Class
