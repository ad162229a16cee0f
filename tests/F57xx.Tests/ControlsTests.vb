''' <summary>
''' Checks three of the program's own controls in isolation: the scaled slider's text box and change
''' event, the label that spells out a check box's state, and a log window that takes entries only
''' while its enable box is ticked. The last two run inside a started Form1 and use its controls.
''' </summary>
Public Class ControlsTests
    <Fact>
    Public Sub SliderShowsItsScaledValueAndRaisesValueChangedOncePerChange()
        ' The shown value is Value * ScaleFactor + OffsetValue, so 7 gives 7 * 0.5 - 1 = 2.5,
        ' formatted with textBoxformatString.
        Dim slider As New F57xx.idtGTRackBar With {.minValue = 0, .maxValue = 15, .ScaleFactor = 0.5D, .OffsetValue = -1D, .textBoxformatString = "0.0"}
        Dim changes As Integer = 0
        AddHandler slider.ValueChanged, Sub(sender, e) changes += 1
        slider.Value = 7
        ' Setting the same value again must not raise ValueChanged, so the count stays at one.
        slider.Value = 7
        Assert.Equal(1, changes)
        Assert.Equal((2.5D).ToString("0.0"), slider.Controls.OfType(Of TextBox)().Single().Text)
    End Sub

    <Fact>
    Public Sub LabelCheckBoxShowsTheTextOfItsState()
        Dim form As F57xx.Form1 = StartForm("CTRL1")
        Try
            ' The state text is shown by a Label inside the check box control, found here as its
            ' only Label child.
            Dim label As Label = form.chkTxEn.Controls.OfType(Of Label)().Single()
            form.chkTxEn.Checked = True
            Assert.Equal("Enabled", label.Text)
            form.chkTxEn.Checked = False
            Assert.Equal("Disabled", label.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LogTakesEntriesOnlyWhileEnabled()
        Dim form As F57xx.Form1 = StartForm("CTRL2")
        Try
            Dim log As New F57xx.logWindow(form, form.txtBitFieldLog, form.chkEnableBitFieldLog)
            ' Entries added while the box is unchecked are dropped, not held back until it is
            ' ticked.
            form.chkEnableBitFieldLog.Checked = False
            log.AddLogEntry("hidden entry")
            form.chkEnableBitFieldLog.Checked = True
            log.AddAddressedLogEntry(F57xx.logWindow.readWriteEnum.WRITE, 3, "TX_EN", 1UI)
            Assert.DoesNotContain("hidden entry", form.txtBitFieldLog.Text)
            Assert.Contains("TX_EN", form.txtBitFieldLog.Text)
            ' Clearing empties the text box that the log window was built around.
            log.ClearLogDisplay()
            Assert.Equal("", form.txtBitFieldLog.Text)
        Finally
            form.Close()
        End Try
    End Sub
End Class
