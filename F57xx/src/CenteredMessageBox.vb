''' <summary>
''' Centres the next form that opens while this object lives, such as the one MessageBox.Show
''' makes, over the owner form. Use as Using New CenteredMessageBox(Me) around the call. A UI timer
''' watches Application.OpenForms, since it still ticks inside the modal loop; a message box that
''' is not a managed form is left where it is.
''' </summary>
Public Class CenteredMessageBox
    Implements IDisposable

    Private owner As Form
    Private formsBefore As List(Of Form)
    Private WithEvents watchTimer As System.Windows.Forms.Timer

    Public Sub New(owner As Form)
        ' Nothing to centre on; this object then does nothing.
        If owner Is Nothing OrElse owner.IsDisposed Then Return
        Me.owner = owner
        formsBefore = Application.OpenForms.Cast(Of Form)().ToList()
        watchTimer = New System.Windows.Forms.Timer()
        watchTimer.Interval = 10
        watchTimer.Start()
    End Sub

    Private Sub watchTimer_Tick(sender As Object, e As EventArgs) Handles watchTimer.Tick
        If owner Is Nothing OrElse owner.IsDisposed OrElse owner.WindowState = FormWindowState.Minimized Then
            Dispose()
            Return
        End If
        For Each openForm As Form In Application.OpenForms
            If openForm Is owner OrElse formsBefore.Contains(openForm) OrElse Not openForm.Visible Then Continue For
            ' Centre over the owner, kept inside the screen area the owner is on.
            Dim area As Rectangle = Screen.FromControl(owner).WorkingArea
            Dim x As Integer = owner.Left + (owner.Width - openForm.Width) \ 2
            Dim y As Integer = owner.Top + (owner.Height - openForm.Height) \ 2
            openForm.Location = New Point(Math.Max(area.Left, Math.Min(x, area.Right - openForm.Width)),
                                          Math.Max(area.Top, Math.Min(y, area.Bottom - openForm.Height)))
            ' Only the first new form is moved.
            Dispose()
            Return
        Next
    End Sub

    ''' <summary>
    ''' Stops watching; a form not yet found is left where it opens.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If watchTimer IsNot Nothing Then
            watchTimer.Stop()
            watchTimer.Dispose()
            watchTimer = Nothing
        End If
        owner = Nothing
    End Sub

End Class
