''' <summary>
''' Form that closes itself when its btnClose button is clicked.
''' </summary>
Public Class frmFtdiDriverHelp

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
