''' <summary>
''' The jobs that write and read the chip's fields from Form1, each from the
''' program's start on a board of its own. What reached the chip is read back through a second
''' driver on the same board (OpenDut), as a second program would see it.
''' </summary>
Public Class ChipJobsTests
    ''' <summary>Raises a control's Click event with the control as sender, as a mouse click does.</summary>
    Private Shared Sub ClickOn(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>The high byte of channel A on the stand-in board: RESET b0, STANDBY b2, TRX b4.</summary>
    Private Shared Function Pins(serial As String) As Integer
        Dim boards As IDictionary = DirectCast(GetType(FtdiMpsseSpi).GetField("boards", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), IDictionary)
        Dim board As Object = boards(serial)
        Return CInt(board.GetType().GetField("HighByte").GetValue(board))
    End Function

    ' Each kind of bit-field control writes its field; a slider only once it rests 400 ms.
    <Fact>
    Public Sub BitFieldControlsWriteTheirFieldsToTheChip()
        Dim form As F57xx.Form1 = StartForm("FIELDS")
        Try
            Dim chip As F57XX_DLL.f57xx = OpenDut("FIELDS")
            form.chkTxPaEn.Checked = Not form.chkTxPaEn.Checked
            form.chkRxEn.Checked = Not form.chkRxEn.Checked
            form.nudTxPpfQ.Value = 5
            form.trkTxVga1Gain.Value = 9
            Pump()
            Assert.Equal(If(form.chkTxPaEn.Checked, 1US, 0US), chip.TX_PA_EN)
            Assert.Equal(If(form.chkRxEn.Checked, 1US, 0US), chip.RX_EN)
            Assert.Equal(5US, chip.TX_PPF_Q)
            Assert.NotEqual(9US, chip.TXVGA1_CTRL)
            Pump(600)
            Assert.Equal(9US, chip.TXVGA1_CTRL)
            ' A field set through the driver, as a settings file does, moves its control.
            Dut(form).TX_PPF_Q = 7
            Pump()
            Assert.Equal(7D, form.nudTxPpfQ.Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' The pin boxes drive STANDBY (b2) and TRX (b4) of the board's GPIO high byte.
    <Fact>
    Public Sub PinBoxesDriveStandbyAndTrx()
        Dim form As F57xx.Form1 = StartForm("PINS")
        Try
            Assert.Equal(&H44, Pins("PINS"))
            form.chkStandbyPin.Checked = False
            form.chkTrxPin.Checked = True
            Pump()
            Assert.Equal(&H50, Pins("PINS"))
            Assert.Equal(0US, Dut(form).STANDBY_GPIO)
            Assert.Equal(1US, Dut(form).TRX_GPIO)
        Finally
            form.Close()
        End Try
    End Sub

    ' All On / All Off set every enable or warm-up field of their group on the chip.
    <Fact>
    Public Sub AllOnAndAllOffButtonsSetTheirGroup()
        Dim form As F57xx.Form1 = StartForm("ALLONOFF")
        Try
            Dim chip As F57XX_DLL.f57xx = OpenDut("ALLONOFF")
            Dim txEnable As String() = {"TX_BIAS_EN", "TX_LODRV_EN", "TX_MXR_EN", "TXVGA_EN", "TX_DRV_EN", "TX_PA_EN"}
            Dim rxWarmup As String() = {"RX_BIAS_WU_EN", "RX_LODRV_WU_EN", "RX_MXR_WU_EN", "RXVGA_WU_EN", "RX_LNA1_WU_EN", "RX_LNA2_WU_EN"}
            Dim read As Func(Of String, UShort) = Function(field) CUShort(GetType(F57XX_DLL.f57xx).GetProperty(field).GetValue(chip))
            ' The boxes show the driver's defaults, not the chip, so first all off, then all on.
            ClickOn(form.btnTxEnableAllOff)
            ClickOn(form.btnRxWarmupAllOff)
            ClickOn(form.btnTxEnableAllOn)
            ClickOn(form.btnRxWarmupAllOn)
            Pump()
            Assert.All(txEnable.Concat(rxWarmup), Sub(f) Assert.Equal(1US, read(f)))
            ClickOn(form.btnTxEnableAllOff)
            Pump()
            Assert.All(txEnable, Sub(f) Assert.Equal(0US, read(f)))
            Assert.All(rxWarmup, Sub(f) Assert.Equal(1US, read(f)))
        Finally
            form.Close()
        End Try
    End Sub

    ' Program Recommended Values writes the device's defaults, and with "Include Gain LUT
    ' Data" also the loaded gain table.
    <Fact>
    Public Sub ProgramRecommendedValuesWritesDefaultsAndGainTable()
        Dim form As F57xx.Form1 = StartForm("RECOMMEND")
        Try
            Dim chip As F57XX_DLL.f57xx = OpenDut("RECOMMEND")
            Dim defaults As New F57XX_DLL.f57xx()
            defaults.SetDevice(form.cbChipDeviceType.Text)
            defaults.SetDeviceDefaults()
            form.nudTxPpfQ.Value = If(defaults.TX_PPF_Q = 3, 4, 3)
            Pump()
            form.chkIncludeGainLUT.Checked = True
            Click(form, "btnSetDefaults_Click")
            Pump()
            Assert.Equal(defaults.TX_PPF_Q, chip.TX_PPF_Q)
            Assert.Equal(CDec(defaults.TX_PPF_Q), form.nudTxPpfQ.Value)
            Dim gainLut As F57xx.f57xx_GainLut = AppForm.GainLut(form)
            Dim entry As LutEntryVga = gainLut.lutVga(100)
            Dim onChip As LutEntryVga = chip.readLocalLut_VgaStruct(100, 0)
            Assert.Equal({entry.vga2CtrlValue, entry.vga1CtrlValue, entry.vga2AuxValue, entry.vga1AuxValue, entry.vgaSw3p5Value, entry.vgaSw0p5Value},
                         {onChip.vga2CtrlValue, onChip.vga1CtrlValue, onChip.vga2AuxValue, onChip.vga1AuxValue, onChip.vgaSw3p5Value, onChip.vgaSw0p5Value})
        Finally
            form.Close()
        End Try
    End Sub

    ' Write All To Device puts every control's value back on the chip.
    <Fact>
    Public Sub WriteAllPutsTheControlsOnTheChip()
        Dim form As F57xx.Form1 = StartForm("WRITEALL")
        Try
            Dim chip As F57XX_DLL.f57xx = OpenDut("WRITEALL")
            form.nudTxPpfQ.Value = 6
            form.trkTxVga1Gain.Value = 11
            Pump(600)
            chip.TX_PPF_Q = 2
            chip.TXVGA1_CTRL = 3
            Click(form, "btnUpdateAll_Click")
            Pump()
            Assert.Equal(6US, chip.TX_PPF_Q)
            Assert.Equal(11US, chip.TXVGA1_CTRL)
        Finally
            form.Close()
        End Try
    End Sub

    ' Read All From Device shows in the controls what the chip holds.
    <Fact>
    Public Sub ReadAllShowsTheChipInTheControls()
        Dim form As F57xx.Form1 = StartForm("READALL")
        Try
            Dim chip As F57XX_DLL.f57xx = OpenDut("READALL")
            chip.TX_PPF_Q = 12
            chip.TXVGA1_CTRL = 13
            chip.TX_EN = If(form.chkTxEn.Checked, 0US, 1US)
            Click(form, "btnReadAll_Click")
            Pump()
            Assert.Equal(12D, form.nudTxPpfQ.Value)
            Assert.Equal(13, form.trkTxVga1Gain.Value)
            Assert.Equal(chip.TX_EN = 1US, form.chkTxEn.Checked)
        Finally
            form.Close()
        End Try
    End Sub

    ' Toggle Reset Pin clears the chip; answered "No" to programming, the controls show
    ' the cleared chip.
    <Fact>
    Public Sub ToggleResetClearsTheChipAndTheControlsFollow()
        Dim form As F57xx.Form1 = StartForm("RESETPIN")
        Try
            Dim chip As F57XX_DLL.f57xx = OpenDut("RESETPIN")
            form.nudTxPpfQ.Value = 6
            Pump()
            Dim texts As List(Of String) = AnswerMessageBoxes(Sub() ClickOn(form.btnToggleReset), DialogResult.Yes, DialogResult.No, DialogResult.OK)
            Assert.Equal(3, texts.Count)
            Assert.Contains("Reset complete.", texts(2))
            Assert.Equal(0US, chip.TX_PPF_Q)
            Assert.Equal(0D, form.nudTxPpfQ.Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' Verify SPI Writes turns readback on; a write to an address with no chip does not
    ' read back: it is logged, shown, and the board is reinitialised with verify off.
    <Fact>
    Public Sub VerifyWritesReportsAWriteThatDoesNotReadBack()
        Dim form As F57xx.Form1 = StartForm("VERIFY")
        Try
            form.chkEnableBitFieldLog.Checked = True
            form.chkEnableRegLog.Checked = True
            form.VerifyEveryWriteToolStripMenuItem.PerformClick()
            Assert.True(form.VerifyEveryWriteToolStripMenuItem.Checked)
            Dim verifyingDut As F57XX_DLL.f57xx = Dut(form)
            Assert.True(verifyingDut.READBACK_EVERY_WRITE)
            AnswerMessageBoxes(Sub() form.cbChipAddress.SelectedIndex = 3, DialogResult.OK)
            Dim texts As List(Of String) = AnswerMessageBoxes(Sub()
                                                          form.nudTxPpfQ.Value = 6
                                                          Pump()
                                                      End Sub, DialogResult.OK, DialogResult.OK)
            Assert.Equal(2, texts.Count)
            Assert.Contains("Readback error on register address 0x24.  Wrote 0x006 Read 0xFFF.", texts(0))
            Assert.Contains("must be reinitialized", texts(1))
            Assert.Contains("Chip 3  Readback error on register address 0x24", form.txtBitFieldLog.Text)
            Assert.NotSame(verifyingDut, Dut(form))
            Assert.False(Dut(form).READBACK_EVERY_WRITE)
            Assert.False(form.VerifyEveryWriteToolStripMenuItem.Checked)
            ' The new driver keeps the selected address, and its writes reach the register log.
            Assert.Equal(CByte(3), Dut(form).chipAddress)
            Assert.Contains("Chip 3  WRITE", form.txtRegisterLog.Text)
        Finally
            form.Close()
        End Try
    End Sub
End Class
