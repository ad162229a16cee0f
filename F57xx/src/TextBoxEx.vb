''' <summary>
''' TextBox that keeps AutoSize off, so its height can be set freely.
''' </summary>
Public Class TextBoxEx
    Inherits System.Windows.Forms.TextBox

    Public Sub New()
        ' for some reason, when constructed via win forms it resets AUTOSIZE to true
        AutoSize = False
    End Sub

End Class
