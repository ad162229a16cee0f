''' <summary>
''' The Gain LUT tab's three pages, the tab hooks, the SPI readback delay and the Help and File
''' menus, driven on Form1 as started on the board stand-in.
''' </summary>
Public Class LutJobsTests
    ''' <summary>The gain table the form holds (its private gainLut).</summary>
    Private Shared Function Table(form As F57xx.Form1) As F57xx.f57xx_GainLut
        Return DirectCast(GetType(F57xx.Form1).GetField("gainLut", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), F57xx.f57xx_GainLut)
    End Function

    ''' <summary>Opens the Gain LUT tab on one of its pages, with "Include Gain LUT Data" checked so no notice shows.</summary>
    Private Shared Sub ShowLutPage(form As F57xx.Form1, page As TabPage)
        form.chkIncludeGainLUT.Checked = True
        form.tabMainForm.SelectedTab = form.tabPageGainLUT
        form.tabControlLut.SelectedTab = page
        form.chkEnableBitFieldLog.Checked = True
        Pump()
    End Sub

    ''' <summary>Table entry 100 (receive) with a value of its own in each field.</summary>
    Private Shared Sub SetEntry100(form As F57xx.Form1)
        Table(form).Update(100, New LutEntryFe With {.isRx = 1, .lna1CtrlValue = 1, .rfVga_lna2_CtrlValue = 6, .vga2BiasValue = 2, .vga1BiasValue = 11})
        Table(form).Update(100, New LutEntryVga With {.isRx = 1, .vga2CtrlValue = 3, .vga1CtrlValue = 12, .vga2AuxValue = 1, .vgaSw0p5Value = 1})
    End Sub

    ''' <summary>The chip's receive VGA and FE set registers, in the order of SetEntry100's fields.</summary>
    Private Shared Function RxSet(chip As F57XX_DLL.f57xx) As UShort()
        Return {chip.RXVGA2_CTRL, chip.RXVGA1_CTRL, chip.RXVGA2_AUX, chip.RXVGA1_AUX, chip.RXVGA_SW_3P5, chip.RXVGA_SW_0P25,
                chip.RX_LNA1_CTRL, chip.RX_LNA2_CTRL, chip.RXVGA2_BIAS, chip.RXVGA1_BIAS}
    End Function

    <Fact>
    Public Sub SramEntrySelectActivatesAnIndexAndShowsTheChipsEntry()
        Dim form As F57xx.Form1 = StartForm("LUTSRAM")
        Try
            ShowLutPage(form, form.tabPageLutSRAM)
            ' The chip's entry 100 differs from the table's (receive, 9, 9, ...): the controls show the chip's.
            Dim chip As F57XX_DLL.f57xx = OpenDut("LUTSRAM")
            chip.writeLutStaticVGA(100, 3, 12, 1, 0, 1, 0, 0)
            chip.writeLutStaticRxFE(100, 1, 6, 2, 11, 0)
            ' Auto Update, Local and Auto Read SRAM are on at start.
            form.trkGainLutIndex.Value = 100
            Pump()
            Assert.Equal("RECEIVE", form.lblLutEntryTxRx.Text)
            Assert.Equal("Gain LUT Index Programmed!", form.ToolStripSentLabel.Text)
            Assert.Contains("Chip 0  WRITE        Fast beam local: active gain LUT index = 100", form.txtBitFieldLog.Text)
            Assert.Equal({3D, 12D, 6D, 2D, 11D}, {form.nudFastGainVga2Ctrl.Value, form.nudFastGainVga1Ctrl.Value, form.nudFastGain_Vga_Lna_Ctrl.Value, form.nudFastGainVga2Bias.Value, form.nudFastGainVga1Bias.Value})
            Assert.Equal({True, False, True, False, True}, {form.chkFastGainVga2Aux.Checked, form.chkFastGainVga1Aux.Checked, form.chkFastGainVgaSw3p5.Checked, form.chkFastGainVgaSw0p25.Checked, form.chkFastGainLna1Ctrl.Checked})

            ' Without Auto Update a new index waits for Update SRAM Now; Global names no chip.
            form.chkGainLutAutoSend.Checked = False
            form.chkGainLutReadSRAM.Checked = False
            form.rbGainLutLGlobal.Checked = True
            Dim log As String = form.txtBitFieldLog.Text
            form.trkGainLutIndex.Value = 10
            Pump()
            Assert.Equal("RECEIVE", form.lblLutEntryTxRx.Text)
            Assert.Equal(CDec(GainLut(form).GetLookupTableVgaEntry(10).vga1CtrlValue), form.nudFastGainVga1Ctrl.Value)
            Assert.Equal(log, form.txtBitFieldLog.Text)
            form.btnGainLutUpdateNow.PerformClick()
            Assert.Equal("TRANSMIT", form.lblLutEntryTxRx.Text)
            Assert.Contains("All chips  WRITE        Fast beam global: active gain LUT index = 10", form.txtBitFieldLog.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DirectEntrySelectWritesTheEntryToTheSetRegisters()
        Dim form As F57xx.Form1 = StartForm("LUTDIRECT")
        Try
            ShowLutPage(form, form.tabPageLutDirectEntry)
            SetEntry100(form)
            Dim chip As F57XX_DLL.f57xx = OpenDut("LUTDIRECT")
            ' Auto send is on at start: the receive entry goes to the RX VGA_SET and FE_SET registers.
            form.trkRegisterLutIndex.Value = 100
            Pump()
            Assert.Equal("RECEIVE", form.lblDirectTxRx.Text)
            Assert.Equal({3D, 12D, 6D, 2D, 11D}, {form.nudDirectVga2Ctrl.Value, form.nudDirectVga1Ctrl.Value, form.nudDirect_Vga_Lna_Ctrl.Value, form.nudDirectVga2Bias.Value, form.nudDirectVga1Bias.Value})
            Assert.Equal(New UShort() {3, 12, 1, 0, 0, 1, 1, 6, 2, 11}, RxSet(chip))
            Assert.Contains("Chip 0  WRITE        RX_LNA2_CTRL = 0x0006", form.txtBitFieldLog.Text)

            ' Without auto send only Update SET/FE Registers Now writes; entry 60 is transmit (15, 15, ..., 15, 7, 15).
            form.chkDirectAutoSend.Checked = False
            form.trkRegisterLutIndex.Value = 60
            Pump()
            Assert.Equal("TRANSMIT", form.lblDirectTxRx.Text)
            Assert.Equal(0US, chip.TXVGA2_CTRL)
            form.btnDirectUpdateNow.PerformClick()
            Assert.Equal("Gain Set Register Programmed!", form.ToolStripSentLabel.Text)
            Assert.Equal(New UShort() {15, 15, 0, 0, 0, 0, 15, 7, 15},
                         {chip.TXVGA2_CTRL, chip.TXVGA1_CTRL, chip.TXVGA2_AUX, chip.TXVGA1_AUX, chip.TXVGA_SW_3P5, chip.TXVGA_SW_0P25,
                          chip.TX_RFVGA_CTRL, chip.TXVGA2_BIAS, chip.TXVGA1_BIAS})
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LutEditorSavesCancelsAndProgramsAnEntry()
        Dim form As F57xx.Form1 = StartForm("LUTEDIT")
        Try
            ShowLutPage(form, form.tabPageLutEditor)
            form.trkSramEditLutIndex.Value = 100
            Assert.Equal("RECEIVE", form.lblLutEditTxRx.Text)
            Assert.Equal(9D, form.nudLutEditVga2Ctrl.Value)
            Assert.False(form.nudLutEditVga2Ctrl.Enabled)
            Dim edit As Action = Sub()
                                     form.chkSramEditEn.Checked = True
                                     form.nudLutEditVga2Ctrl.Value = 3
                                     form.nudLutEditVga1Ctrl.Value = 12
                                     form.chkLutEditVga2Aux.Checked = True
                                     form.chkLutEditVgaSw0p25.Checked = True
                                     form.nudSramEdit_Vga_Lna_Ctrl.Value = 6
                                     form.nudSramEditVga2Bias.Value = 2
                                     form.nudSramEditVga1Bias.Value = 11
                                 End Sub

            ' Cancel Edit restores the stored entry and ends editing.
            edit()
            Assert.True(form.nudLutEditVga2Ctrl.Enabled)
            form.btnLutEditCancel.PerformClick()
            Assert.Equal(9D, form.nudLutEditVga2Ctrl.Value)
            Assert.False(form.chkLutEditVga2Aux.Checked)
            Assert.False(form.chkSramEditEn.Checked)
            Assert.False(form.nudLutEditVga2Ctrl.Enabled)

            ' Save Changes stores the entry in the table only.
            edit()
            form.btnLutEditSave.PerformClick()
            Dim vga As LutEntryVga = Table(form).GetLookupTableVgaEntry(100)
            Dim fe As LutEntryFe = Table(form).GetLookupTableFeEntry(100)
            Assert.Equal({3, 12, 1, 0, 0, 1}, {vga.vga2CtrlValue, vga.vga1CtrlValue, vga.vga2AuxValue, vga.vga1AuxValue, vga.vgaSw3p5Value, vga.vgaSw0p5Value})
            Assert.Equal({1, 1, 6, 2, 11}, {fe.isRx, fe.lna1CtrlValue, fe.rfVga_lna2_CtrlValue, fe.vga2BiasValue, fe.vga1BiasValue})
            Assert.Equal(0, Dut(form).readLocalLut_VgaStruct(100, 0).vga2CtrlValue)

            ' Save and Program to SRAM and activate: the chip's LUT holds the entry, which is activated.
            form.btnSaveProgramSramActivate.PerformClick()
            Dim chipVga As LutEntryVga = Dut(form).readLocalLut_VgaStruct(100, 0)
            Dim chipFe As LutEntryRxFe = Dut(form).readLocalLut_RxFeStruct(100, 0)
            Assert.Equal({3, 12, 1, 0, 0, 1}, {chipVga.vga2CtrlValue, chipVga.vga1CtrlValue, chipVga.vga2AuxValue, chipVga.vga1AuxValue, chipVga.vgaSw3p5Value, chipVga.vgaSw0p5Value})
            Assert.Equal({1, 6, 2, 11}, {chipFe.lna1CtrlValue, chipFe.lna2CtrlValue, chipFe.vga2BiasValue, chipFe.vga1BiasValue})
            Assert.Contains("Chip 0  WRITE        Fast beam local: active gain LUT index = 100", form.txtBitFieldLog.Text)
            Assert.Equal("Gain LUT Entry Value Programmed!", form.ToolStripSentLabel.Text)

            ' Save and Program Direct: the receive set registers get the entry.
            form.btnSaveProgramDirect.PerformClick()
            Assert.Equal(New UShort() {3, 12, 1, 0, 0, 1, 1, 6, 2, 11}, RxSet(OpenDut("LUTEDIT")))
            Assert.Equal("Gain Set Register Programmed!", form.ToolStripSentLabel.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TabHooksRefreshTheLutPagesAndOfferToResyncTheSetControls()
        Dim form As F57xx.Form1 = StartForm("LUTTABS")
        Try
            ' A LUT page is refreshed from the table when it is selected...
            Table(form).Update(0, New LutEntryFe With {.rfVga_lna2_CtrlValue = 6})
            form.tabControlLut.SelectedTab = form.tabPageLutDirectEntry
            Assert.Equal(6D, form.nudDirect_Vga_Lna_Ctrl.Value)
            ' ...and when the Gain LUT tab is entered, which without "Include Gain LUT Data" says so.
            Table(form).Update(0, New LutEntryFe With {.rfVga_lna2_CtrlValue = 9})
            Assert.Contains("Gain Lookup Table", AnswerMessageBox(Sub() form.tabMainForm.SelectedTab = form.tabPageGainLUT))
            Assert.Equal(9D, form.nudDirect_Vga_Lna_Ctrl.Value)
            form.chkIncludeGainLUT.Checked = True
            form.tabMainForm.SelectedTab = form.tabPageLog
            Assert.Null(AnswerMessageBox(Sub() form.tabMainForm.SelectedTab = form.tabPageGainLUT))

            ' After a LUT index was activated, entering the Tx VGA/FE set page offers to program the
            ' device's defaults (F5728ZH) again.
            form.tabControlLut.SelectedTab = form.tabPageLutSRAM
            form.btnGainLutUpdateNow.PerformClick()
            Dim text As String = AnswerMessageBox(Sub()
                                                      form.tabMainForm.SelectedTab = form.tabPageTransmitControls
                                                      form.tabTransmitControls.SelectedTab = form.tabTxVgaFeSet
                                                      Pump()
                                                  End Sub, DialogResult.Yes)
            Assert.Contains("Controls out of sync warning", text)
            Dim chip As F57XX_DLL.f57xx = OpenDut("LUTTABS")
            Assert.Equal(New UShort() {15, 15, 1, 1, 1, 1, 0, 4, 5},
                         {chip.TXVGA2_CTRL, chip.TXVGA1_CTRL, chip.TXVGA2_AUX, chip.TXVGA1_AUX, chip.TXVGA_SW_3P5, chip.TXVGA_SW_0P25,
                          chip.TX_RFVGA_CTRL, chip.TXVGA2_BIAS, chip.TXVGA1_BIAS})
            ' The receive page asks the same after the next LUT use; No leaves the chip as the LUT set it.
            form.tabMainForm.SelectedTab = form.tabPageGainLUT
            form.btnGainLutUpdateNow.PerformClick()
            chip.RXVGA2_CTRL = 3
            Assert.Contains("Controls out of sync warning", AnswerMessageBox(Sub()
                                                                                 form.tabMainForm.SelectedTab = form.tabPageReceiveControls
                                                                                 form.tabReceiveControls.SelectedTab = form.tabRxVgaFeSet
                                                                                 Pump()
                                                                             End Sub, DialogResult.No))
            Assert.Equal(3US, chip.RXVGA2_CTRL)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HiddenSpiDelayControlsReachTheDriver()
        Dim form As F57xx.Form1 = StartForm("LUTDELAY")
        Try
            Assert.False(form.chkEnableDelay.Visible)
            Assert.False(form.nudSpiDelay.Visible)
            ' Ctrl+Shift+Alt+U, as the form sees it with KeyPreview.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.Alt Or Keys.U)})
            Assert.True(form.chkEnableDelay.Visible)
            Assert.True(form.nudSpiDelay.Visible)
            ' The driver starts as the controls show.
            Assert.True(Dut(form).EnableSpiDelay)
            Assert.Equal(20D, Dut(form).SpiDelayMs)
            form.chkEnableDelay.Checked = False
            form.nudSpiDelay.Value = 5
            Assert.False(Dut(form).EnableSpiDelay)
            Assert.Equal(5D, Dut(form).SpiDelayMs)
            ' The driver made anew after a hardware error takes them too.
            Dim before As F57XX_DLL.f57xx = Dut(form)
            AnswerMessageBox(Sub() form.resetFtdiBoardSyncGui())
            Assert.NotSame(before, Dut(form))
            Assert.False(Dut(form).EnableSpiDelay)
            Assert.Equal(5D, Dut(form).SpiDelayMs)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HelpMenuShowsItsBoxesAndExitAsksFirst()
        Dim form As F57xx.Form1 = StartForm("LUTHELP")
        Try
            Assert.Contains("Elmerex Electronics America, Inc. mmWave Upconverter / Downconverter Application Software", AnswerMessageBox(Sub() form.AboutToolStripMenuItem.PerformClick()))
            Assert.Contains("Elmerex USB Driver Help", AnswerMessageBox(Sub() form.InstallIODriversToolStripMenuItem.PerformClick()))
            Assert.Contains("Elmerex SATCOM Receive Beamforming Evaluation Hardware Connection Help", AnswerMessageBox(Sub() form.EVBConnectionsToolStripMenuItem.PerformClick()))
            ' The web link (also the logo) opens COMPANY_URL in a browser; not clicked here.
            Assert.Equal("http://www.elmerex.com", form.toolStrLblWebLink.Text)
            ' Exit asks first; No keeps the program open.
            Assert.Contains("Exit Confirmation", AnswerMessageBox(Sub() form.ExitToolStripMenuItem.PerformClick(), DialogResult.No))
            Assert.False(form.IsDisposed)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ExitYesEndsTheProgram()
        ' Application.Exit ends the message loop of the thread that calls it: a thread of its own.
        Dim closed As Boolean
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(Sub()
                                           Try
                                               Dim form As F57xx.Form1 = StartForm("LUTEXIT")
                                               AnswerMessageBox(Sub() form.ExitToolStripMenuItem.PerformClick(), DialogResult.Yes)
                                               closed = form.IsDisposed
                                           Catch ex As Exception
                                               failure = ex
                                           End Try
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        Assert.Null(failure)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub HelpFormsShowTheirTexts()
        Using drivers As New F57xx.frmFtdiDriverHelp()
            drivers.Show()
            Assert.StartsWith("The USB interface adapter needs the FTDI D2XX driver.", drivers.rtbInstallerLocation.Text)
            Assert.StartsWith("Once the installer application starts", drivers.RichTextBox1.Text)
            Assert.StartsWith("When the installer reports that the driver is installed", drivers.RichTextBox2.Text)
            drivers.btnClose.PerformClick()
            Assert.False(drivers.Visible)
        End Using
        Using connections As New F57xx.F57xxConnectionHelp()
            connections.Show()
            Assert.StartsWith("Connect the USB interface adapter to the PC", connections.RichTextBox1.Text)
            connections.Button1.PerformClick()
            Assert.False(connections.Visible)
        End Using
    End Sub
End Class
