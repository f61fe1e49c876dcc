''' <summary>
''' Start form. It opens the game form and hides itself; the game form shows it again when it
''' closes. Closing this form ends the program.
''' </summary>
Public Class Form2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Show()
        Me.Hide()
    End Sub
End Class
