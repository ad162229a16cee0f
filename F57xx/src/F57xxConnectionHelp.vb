''' <summary>
''' Closes this help form when Button1 is clicked.
''' </summary>
Public Class F57xxConnectionHelp
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
