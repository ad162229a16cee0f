' Programs the gain lookup table held in gainLut into the device behind dut, and loads such tables
' from CSV files. It also refreshes the LUT views when their tabs are selected, re-syncs the basic
' Tx/Rx control pages after gain LUT mode has been used, and saves or programs one edited entry at
' a time. Every hardware path first calls OpenBoard, takes the chip address from the current
' cbChipAddress selection, writes the Fe half of an entry before its VGA half with a 1 ms pause
' after each, and logs through logBitFieldObj. All paths share the status label, progress bar,
' tmrProgressBarClear and the taskbar update, and each finishes them the same way.
Imports System.IO
Imports System.Threading
Imports F57XX_DLL

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every index of gainLut to the selected chip and drives the status-bar progress while
    ''' doing so. It does nothing unless both dut and gainLut are set.
    ''' </summary>
    Public Sub writeGainLutTable()
        If Not (IsNothing(dut)) Then
            If Not (IsNothing(gainLut)) Then
                'First check if the board is powered up
                If Not VALID_ADAPTER_CONNECTED Then
                    ' With no adapter flagged, it returns before OpenBoard is called and before
                    ' the progress bar or either timer is touched.
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("No USB Interface adapter Is present." + vbCrLf + _
                                        "Readback will be cancelled", "No USB Interface Adapter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Using
                    Exit Sub
                End If

                'open the board
                Dim lutTimedOut As Boolean = False
                OpenBoard(lutTimedOut)
                ' tmrProgressBarClear is stopped for the whole write and started again at the end,
                ' so its interval is counted from the end of the write.
                tmrProgressBarClear.Enabled = False
                ' The loop below covers indexes 0 to 127, which is 128 entries, and
                ' updateProgressBar is invoked once per entry and once more after the Try.
                Dim nTotalSteps As Integer = 127
                ToolStripProgressBar.Value = 0
                ToolStripProgressBar.Minimum = 0
                ToolStripProgressBar.Step = 1
                ToolStripProgressBar.Maximum = nTotalSteps
                ' Application.DoEvents in the loop lets queued timer ticks run, so tmrAutoClose is
                ' held off here and re-enabled only after the write.
                tmrAutoClose.Enabled = False
                Try
                    If Not (IsNothing(gainLut)) Then
                        ' The loop counter ends at 128 once index 127 is done, and that still fits
                        ' in a Byte.
                        Dim nTotalEntries As Byte = CByte(nTotalSteps)
                        'Write every entry of the table, which is only Fe and VGA
                        For i As Byte = 0 To nTotalEntries
                            ' Both halves of index i come from the in-memory table. The Fe half
                            ' goes to the device before the VGA half, with a 1 ms pause after each
                            ' write.
                            Dim newFeEntry As LutEntryFe = gainLut.GetLookupTableFeEntry(i)
                            Dim newVgaEntry As LutEntryVga = gainLut.GetLookupTableVgaEntry(i)
                            dut.writeLutStaticFe(i, newFeEntry, Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex)))
                            Thread.Sleep(1)
                            dut.writeLutStaticVGA(i, newVgaEntry, Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex)))
                            Thread.Sleep(1)
                            ' One log entry is made per index, addressed to the selected chip.
                            logBitFieldObj.AddFastBeamLocalLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), i)
                            ' Me.Invoke on the form's own thread runs the delegate at once.
                            ' DoEvents then lets the bar repaint and the window respond between
                            ' entries.
                            Me.Invoke(New MyDelegate(AddressOf updateProgressBar))
                            Application.DoEvents()
                        Next
                    End If
                Catch ex As Exception
                    ' The first failing index ends the loop, and entries already written stay in
                    ' the device. The inner exception's message is preferred when there is one.
                    ' resetFtdiBoardSyncGui runs only after the user closes the message box.
                    If Not IsNothing(ex.InnerException) Then
                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing Gain LUT entry to hardware" + vbCrLf + ex.InnerException.Message)
                            resetFtdiBoardSyncGui()
                        End Using
                    Else
                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing Gain LUT entry to hardware" + vbCrLf + ex.Message)
                            resetFtdiBoardSyncGui()
                        End Using
                    End If
                End Try
                'both completed and exception
                Me.Invoke(New MyDelegate(AddressOf updateProgressBar))
                ' The label text is set whether the loop completed or the Catch ran.
                ToolStripSentLabel.Text = "Gain LUT Data Programmed!"
                ToolStripSentLabel.ForeColor = Color.Black
                ' Disabling before enabling makes the timer restart its interval even when it was
                ' already running.
                If tmrProgressBarClear.Enabled = True Then
                    tmrProgressBarClear.Enabled = False
                End If
                tmrProgressBarClear.Enabled = True
                Me.Invoke(New MyDelegate(AddressOf updateTaskBar))

                ' This is the only place tmrAutoClose is turned back on. The early return for a
                ' missing adapter leaves it as it was.
                tmrAutoClose.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a CSV gain table. gainLut is replaced only when the new table reports a
    ''' file name, and a cancelled dialog changes nothing.
    ''' </summary>
    Private Sub OpenGainLutMenuItem_Click(sender As Object, e As EventArgs) Handles OpenGainLutMenuItem.Click
        Dim openFileDialogObj As New OpenFileDialog()

        ' A name for a file that does not exist can be returned, so reporting a missing or bad
        ' file is left to the f57xx_GainLut constructor.
        openFileDialogObj.CheckFileExists = False
        openFileDialogObj.AddExtension = True
        openFileDialogObj.CheckPathExists = True
        openFileDialogObj.Filter = "CSV Files (*.csv)|*.csv"
        openFileDialogObj.DefaultExt = ".csv"
        openFileDialogObj.SupportMultiDottedExtensions = True
        openFileDialogObj.ValidateNames = True
        openFileDialogObj.Title = "Select the Gain LUT file to load:"
        openFileDialogObj.InitialDirectory = gainLutOpenPath

        Dim result As DialogResult = openFileDialogObj.ShowDialog()
        If result = Windows.Forms.DialogResult.Cancel Then
            Return
        End If
        Dim filename As String = openFileDialogObj.FileName
        ' The folder is remembered before the load, so the next dialog opens there even if this
        ' load fails.
        gainLutOpenPath = Path.GetDirectoryName(filename)
        Try
            ' A bad file is reported by the table itself and leaves it without a file name; only
            ' a table that loaded replaces gainLut, so on failure the previous table is kept.
            Dim loadedGainLut As New f57xx_GainLut(filename, Me)
            If loadedGainLut.lutFileName = "" Then Return
            gainLut = loadedGainLut
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Gain lookup table loaded successfully.", "Gain lookup table load completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            ' An exception leaves gainLut unchanged. The message includes defaultGainLutPath, and
            ' after it is closed the handler simply returns.
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Unable to load the Gain lookup table file for the device selected." + vbCrLf + _
                                defaultGainLutPath + "Please make sure the file Is present.  Please restore the file Or reinstall the software." + vbCrLf + _
                                "The application will now exit.")
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' Although named for Enter, this handler runs on every tab change of tabMainForm and acts only
    ''' when the gain LUT tab is selected, matched by Name.
    ''' </summary>
    Private Sub tabPageGainLUT_Enter(sender As Object, e As EventArgs) Handles tabMainForm.SelectedIndexChanged
        If (tabMainForm.SelectedTab.Name = tabPageGainLUT.Name) Then

            ' The reminder appears each time the tab is selected while the box is unchecked, and
            ' it does not stop the refresh below.
            If (chkIncludeGainLUT.Checked = False) Then
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("The 'Include Gain LUT Data' control is not currently checked." + vbCrLf + _
                                    "(Bottom of this GUI)." + vbCrLf + _
                                    "To use the Gain LUT, check 'Include Gain LUT Data' then click " + vbCrLf + _
                                    "'Program Recommended Values' Or use the 'Control' Menu" + vbCrLf + _
                                    "and select 'Program Gain Lookup Table' to load the device.", _
                                    "Gain Lookup Table", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            End If

            ' Switching only the outer tab does not raise tabControlLut's SelectedIndexChanged, so
            ' the sub-tab already showing is refreshed here. Any other sub-tab gets no refresh.
            Dim tabpageSelected As TabPage = tabControlLut.SelectedTab

            If (tabpageSelected.Name = tabPageLutDirectEntry.Name) Then

                updateDirectGainLutTable()

            ElseIf (tabpageSelected.Name = tabPageLutEditor.Name) Then

                updateLutEditGainLutTable()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the LUT sub-tab the user switches to, using the same Name dispatch as the outer
    ''' handler.
    ''' </summary>
    Private Sub tabPageLuts_Enter(sender As Object, e As EventArgs) Handles tabControlLut.SelectedIndexChanged

        Dim tabpageSelected As TabPage = tabControlLut.SelectedTab
        If (tabpageSelected.Name = tabPageLutDirectEntry.Name) Then
            updateDirectGainLutTable()
        ElseIf (tabpageSelected.Name = tabPageLutEditor.Name) Then
            updateLutEditGainLutTable()
        End If
    End Sub

    ''' <summary>
    ''' When gain LUT mode has been used, asks once on entering either basic control page whether to
    ''' reprogram its controls. A Yes reprograms them from the device-type defaults, and
    ''' GAIN_LUT_COMMAND_EXECUTED is cleared afterwards.
    ''' </summary>
    Private Sub tabPageBasicControl_Enter(sender As Object, e As EventArgs) Handles tabTxVgaFeSet.Enter, tabRxVgaFeSet.Enter

        'Case when GAIN_LUT_COMMAND_EXECUTED
        If GAIN_LUT_COMMAND_EXECUTED Then
            Dim dialogUserResponse As DialogResult = DialogResult.None
            'ASk user if they want to sync set points
            Using New CenteredMessageBox(Me)
                dialogUserResponse = MessageBox.Show("The controls on this page are now out of sync with device" + vbCrLf + _
                                                     "programmed state as Gain LUT mode has been used." + vbCrLf + _
                                                     "Do you want to program the controls to re-sync with" + vbCrLf + _
                                                     "the Device-under-test (recommended)?", "Controls out of sync warning", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            End Using
            If dialogUserResponse = Windows.Forms.DialogResult.Yes Then
                ' The device-type tests run in order and the first substring found in the selected
                ' item wins, so a type name that matched two tests would take the earlier
                ' defaults.
                Dim defaultSettings As Dictionary(Of String, UInt16) = Nothing
                'then - set to default listed in PVT_Defaults and update all controls
                If (cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString().Contains("5728ZH")) Then
                    defaultSettings = dut.getDeviceDefaultsF5728ZH
                ElseIf (cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString().Contains("F5728H8(ZI)")) Then
                    defaultSettings = dut.getDeviceDefaultsF5728ZI
                ElseIf (cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString().Contains("F5728H6(ZJ)")) Then
                    defaultSettings = dut.getDeviceDefaultsF5728ZJ
                ElseIf (cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString().Contains("F5728L8(ZK)")) Then
                    defaultSettings = dut.getDeviceDefaultsF5728ZK
                ElseIf (cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString().Contains("F5728L6(ZL)")) Then
                    defaultSettings = dut.getDeviceDefaultsF5728ZL
                Else
                    ' For an unrecognized type, nothing is programmed and the flag is still
                    ' cleared, so the question is not asked again.
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Unkown device type.  Please contact your Elmerex FAE for assistance.")
                    End Using
                    GAIN_LUT_COMMAND_EXECUTED = False
                    Exit Sub
                End If
                'Then update all the controls, which will then program the devices appropriately, then clear the flag
                updateControlAndHardware(trkTxVga1Gain, defaultSettings("pvt_TXVGA1_CTRL"))
                updateControlAndHardware(chkTxVga1AuxEn, defaultSettings("pvt_TXVGA1_AUX"))
                updateControlAndHardware(trkTxVga2Gain, defaultSettings("pvt_TXVGA2_CTRL"))
                updateControlAndHardware(chkTxVga2AuxEn, defaultSettings("pvt_TXVGA2_AUX"))
                updateControlAndHardware(chkTx0p25dBAtten, defaultSettings("pvt_TXVGA_SW_0P25"))
                updateControlAndHardware(chkTx3p5dBAtten, defaultSettings("pvt_TXVGA_SW_3P5"))
                updateControlAndHardware(trkTxRfAtten, defaultSettings("pvt_TX_RFVGA_CTRL"))
                updateControlAndHardware(trkTxVga1Bias, defaultSettings("pvt_TXVGA1_BIAS"))
                updateControlAndHardware(trkTxVga2Bias, defaultSettings("pvt_TXVGA2_BIAS"))

                updateControlAndHardware(chkRxLna1GainCtrl, defaultSettings("pvt_RX_LNA1_CTRL"))
                updateControlAndHardware(trkRxLna2GainCtrl, defaultSettings("pvt_RX_LNA2_CTRL"))
                updateControlAndHardware(trkRxVga1GainCtrl, defaultSettings("pvt_RXVGA1_CTRL"))
                updateControlAndHardware(chkRxVga1AuxEn, defaultSettings("pvt_RXVGA1_AUX"))
                updateControlAndHardware(chkRxVga2AuxEn, defaultSettings("pvt_RXVGA2_AUX"))
                updateControlAndHardware(trkRxVga2GainCtrl, defaultSettings("pvt_RXVGA2_CTRL"))
                updateControlAndHardware(chkRx0p25dBAtten, defaultSettings("pvt_RXVGA_SW_0P25"))
                updateControlAndHardware(chkRx3p5dBAtten, defaultSettings("pvt_RXVGA_SW_3P5"))
                updateControlAndHardware(trkRxVga1Bias, defaultSettings("pvt_RXVGA1_BIAS"))
                updateControlAndHardware(trkRxVga2Bias, defaultSettings("pvt_RXVGA2_BIAS"))
            End If
            ' The flag is cleared for both Yes and No, so the prompt returns only after it is set
            ' again elsewhere.
            GAIN_LUT_COMMAND_EXECUTED = False
        End If
    End Sub

    ''' <summary>
    ''' Sets one control to a value and makes sure control_ValueChanged runs for it, either through
    ''' the control's own change event or by calling it directly.
    ''' </summary>
    Private Sub updateControlAndHardware(userControl As Object, value As UInt16)
        Dim e As New EventArgs
        ' Matching is on the exact runtime type, so a control of a derived type matches no branch
        ' and is skipped without error.
        Dim controlType As Type = userControl.GetType()
        If controlType = TRACKBAR_TYPE Then
            Dim trackbarToUpdate As idtGTRackBar = userControl
            ' Written at once, not after the slider delay: the delay holds one pending slider
            ' only, so in a run of updates every slider but the last would never be written.
            SEND_SLIDER_DATA = True
            ' Assigning a value equal to the current one raises no change event. For example, a
            ' slider at 12 given 12 gets control_ValueChanged called directly, while one given 20
            ' is simply assigned.
            If trackbarToUpdate.Value = value Then
                control_ValueChanged(trackbarToUpdate, e)
            Else
                trackbarToUpdate.Value = value
            End If
            SEND_SLIDER_DATA = False
            Exit Sub
        End If
        If controlType = NUMERIC_UPDOWN_TYPE Then
            Dim numUpDownToUpdate As NumericUpDown = userControl
            ' Setting NumericUpDown.Value outside its Minimum to Maximum range throws
            ' ArgumentOutOfRangeException.
            If numUpDownToUpdate.Value = value Then
                control_ValueChanged(numUpDownToUpdate, e)
            Else
                numUpDownToUpdate.Value = value
            End If
            Exit Sub
        End If
        If controlType = CHECKBOX_LABEL_TYPE Then
            Dim checkBoxWithLabelToUpdate As checkBoxWithLabel = userControl
            ' Convert.ToBoolean turns 0 into False and any other value into True, so a default of
            ' 2 checks the box just as 1 does.
            If checkBoxWithLabelToUpdate.Checked = Convert.ToBoolean(value) Then
                control_ValueChanged(checkBoxWithLabelToUpdate, e)
            Else
                checkBoxWithLabelToUpdate.Checked = Convert.ToBoolean(value)
            End If
            Exit Sub
        End If
        If controlType = CHECKBOX_TYPE Then
            Dim checkBoxToUpdate As CheckBox = userControl
            If checkBoxToUpdate.Checked = Convert.ToBoolean(value) Then
                control_ValueChanged(checkBoxToUpdate, e)
            Else
                checkBoxToUpdate.Checked = Convert.ToBoolean(value)
            End If
            Exit Sub
        End If
        ' The inverted checkbox is compared and set exactly as the plain ones are, and no
        ' inversion is applied in this method.
        If controlType = INVERTED_CHECKBOX_TYPE Then
            Dim invertedCheckBoxToUpdate As InvertedCheckbox = userControl
            If invertedCheckBoxToUpdate.Checked = Convert.ToBoolean(value) Then
                control_ValueChanged(invertedCheckBoxToUpdate, e)
            Else
                invertedCheckBoxToUpdate.Checked = Convert.ToBoolean(value)
            End If
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Refills the editor from the table through updateLutEditGainLutTable and unchecks
    ''' chkSramEditEn.
    ''' </summary>
    Private Sub btnGainLutEditCancel_Click(sender As Object, e As EventArgs) Handles btnLutEditCancel.Click
        updateLutEditGainLutTable()
        chkSramEditEn.Checked = False
    End Sub
    ''' <summary>
    ''' Saves the edited entry, writes it to device SRAM and sets the LUT index to it.
    ''' </summary>
    Private Sub btnSaveProgramSramActivate_Click(sender As Object, e As EventArgs) Handles btnSaveProgramSramActivate.Click
        'this case does full update, just for one entry, programs sram, updates register set
        updateLutEntry(True, False)
    End Sub

    ''' <summary>
    ''' Saves the edited entry and writes it to the set registers only.
    ''' </summary>
    Private Sub btnSaveProgramDirect_Click(sender As Object, e As EventArgs) Handles btnSaveProgramDirect.Click
        'this case only programs register set point, will not affect SRAM
        updateLutEntry(False, True)
    End Sub
    ''' <summary>
    ''' Updates only the in-memory table.
    ''' </summary>
    Private Sub btnLutEditSave_Click(sender As Object, e As EventArgs) Handles btnLutEditSave.Click
        'This case just saves to the CSV file
        updateLutEntry(False, False)
    End Sub

    ''' <summary>
    ''' Builds Fe and VGA entries from the editor controls and stores them in gainLut at the editor
    ''' index. updateSRAM then writes the entry to SRAM, or else updateRegisters writes it to the
    ''' set registers. SRAM is tested first, so passing (True, True) would do the SRAM write only.
    ''' </summary>
    Private Sub updateLutEntry(ByRef updateSRAM As Boolean, ByRef updateRegisters As Boolean)
        Dim newFeEntry As New LutEntryFe
        Dim newVgaEntry As New LutEntryVga
        ' The index is read before the null checks. CByte throws OverflowException for any slider
        ' value outside 0 to 255.
        Dim sramIndex As Byte = CByte(trkSramEditLutIndex.Value)
        If Not IsNothing(dut) Then
            If Not IsNothing(gainLut) Then
                'Update FE obj with Fe data
                newFeEntry.isRx = Convert.ToByte(rbSramEditReceive.Checked)
                newFeEntry.lna1CtrlValue = Convert.ToByte(chkSramEditLna1Ctrl.Checked)
                ' Convert.ToByte on these Decimal values rounds them, and it throws
                ' OverflowException outside 0 to 255. That can happen here, which is outside any
                ' Try.
                newFeEntry.rfVga_lna2_CtrlValue = Convert.ToByte(nudSramEdit_Vga_Lna_Ctrl.Value)
                newFeEntry.vga2BiasValue = Convert.ToByte(nudSramEditVga2Bias.Value)
                newFeEntry.vga1BiasValue = Convert.ToByte(nudSramEditVga1Bias.Value)
                'Update vga obj with appropriate VGA data
                newVgaEntry.isRx = Convert.ToByte(rbSramEditReceive.Checked)
                newVgaEntry.vga2CtrlValue = Convert.ToByte(nudLutEditVga2Ctrl.Value)
                newVgaEntry.vga1CtrlValue = Convert.ToByte(nudLutEditVga1Ctrl.Value)
                newVgaEntry.vga2AuxValue = Convert.ToByte(chkLutEditVga2Aux.Checked)
                newVgaEntry.vga1AuxValue = Convert.ToByte(chkLutEditVga1Aux.Checked)
                newVgaEntry.vgaSw3p5Value = Convert.ToByte(chkLutEditVgaSw3p5.Checked)
                newVgaEntry.vgaSw0p5Value = Convert.ToByte(chkLutEditVgaSw0p25.Checked)
                'Then finally set the lut to those values
                gainLut.Update(sramIndex, newFeEntry)
                gainLut.Update(sramIndex, newVgaEntry)
                If updateSRAM Then
                    Dim deviceId As Byte
                    ' The index write below always uses latch enable.
                    Dim latchEnable As LUT_LATCH_ENABLE = LUT_LATCH_ENABLE.LUT_LATCH_ENABLE_EN
                    Dim cw As LUT_TXRX
                    Try
                        'open the board
                        Dim lutTimedOut As Boolean = False
                        ToolStripProgressBar.Value = 0
                        ToolStripProgressBar.Minimum = 0
                        ToolStripProgressBar.Step = 1
                        ToolStripProgressBar.Maximum = 100
                        OpenBoard(lutTimedOut)
                        deviceId = Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex))
                        dut.writeLutStaticFe(sramIndex, newFeEntry, deviceId)
                        Thread.Sleep(1)
                        dut.writeLutStaticVGA(sramIndex, newVgaEntry, deviceId)
                        Thread.Sleep(1)
                        'Write entry in the lut index table
                        If newFeEntry.isRx = 1 Then
                            cw = LUT_TXRX.Rx
                        Else
                            cw = LUT_TXRX.Tx
                        End If
                        ' The index is written after both halves of the entry, so it is set only
                        ' once that SRAM slot holds the new values.
                        dut.writeGainLutMode1IndexLocal(sramIndex, deviceId, cw, latchEnable)
                        logBitFieldObj.SetFastBeamLocalLogEntry(logWindow.readWriteEnum.WRITE, deviceId, sramIndex)
                    Catch ex As Exception
                        If Not IsNothing(ex.InnerException) Then
                            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Exception in writing Gain LUT entry to hardware" + vbCrLf + ex.InnerException.Message)
                                resetFtdiBoardSyncGui()
                            End Using
                        Else
                            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Exception in writing Gain LUT ntry to hardware" + vbCrLf + ex.Message)
                                resetFtdiBoardSyncGui()
                            End Using
                        End If
                    End Try
                    ' This runs after success or failure alike. No progress steps were taken, so
                    ' the bar is set straight to 100.
                    ToolStripSentLabel.ForeColor = Color.Black
                    If tmrProgressBarClear.Enabled = True Then
                        tmrProgressBarClear.Enabled = False
                    End If
                    ToolStripSentLabel.Text = "Gain LUT Entry Value Programmed!"
                    tmrProgressBarClear.Enabled = True
                    ToolStripProgressBar.Value = 100
                    Me.Invoke(New MyDelegate(AddressOf updateTaskBar))
                ElseIf updateRegisters Then
                    Try
                        Dim feStringEnumeration As List(Of KeyValuePair(Of String, UInt16))
                        Dim vgaStringEnumeration As List(Of KeyValuePair(Of String, UInt16))
                        'open the board
                        Dim lutTimedOut As Boolean = False
                        ToolStripProgressBar.Value = 0
                        ToolStripProgressBar.Minimum = 0
                        ToolStripProgressBar.Step = 1
                        ToolStripProgressBar.Maximum = 100
                        OpenBoard(lutTimedOut)
                        Dim deviceId As Byte = Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex))
                        If newFeEntry.isRx = 1 Then
                            'Update set register values
                            feStringEnumeration = dut.updateRxFeSet(newFeEntry)
                            Thread.Sleep(1)
                            Application.DoEvents()
                            vgaStringEnumeration = dut.updateRxVgaSet(newVgaEntry)
                            Thread.Sleep(1)
                            Application.DoEvents()
                        Else
                            'Update set register values
                            feStringEnumeration = dut.updateTxFeSet(newFeEntry)
                            Thread.Sleep(1)
                            Application.DoEvents()
                            vgaStringEnumeration = dut.updateTxVgaSet(newVgaEntry)
                            Thread.Sleep(1)
                            Application.DoEvents()
                        End If
                        'Then do progress and logging here
                        For Each KVP As KeyValuePair(Of String, UInt16) In feStringEnumeration
                            If Not KVP.Key.StartsWith("REGISTER") Then
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), KVP.Key, KVP.Value)
                                Application.DoEvents()
                            End If
                        Next
                        For Each KVP As KeyValuePair(Of String, UInt16) In vgaStringEnumeration
                            If Not KVP.Key.StartsWith("REGISTER") Then
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), KVP.Key, KVP.Value)
                                Application.DoEvents()
                            End If
                        Next
                    Catch ex As Exception
                        If Not IsNothing(ex.InnerException) Then
                            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Exception in writing Gain LUT entry to set register" + vbCrLf + ex.InnerException.Message)
                                resetFtdiBoardSyncGui()
                            End Using
                        Else
                            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Exception in writing Gain LUT entry to set register" + vbCrLf + ex.Message)
                                resetFtdiBoardSyncGui()
                            End Using
                        End If
                    End Try
                    ToolStripSentLabel.ForeColor = Color.Black
                    If tmrProgressBarClear.Enabled = True Then
                        tmrProgressBarClear.Enabled = False
                    End If
                    ToolStripSentLabel.Text = "Gain Set Register Programmed!"
                    tmrProgressBarClear.Enabled = True
                    ToolStripProgressBar.Value = 100
                    Me.Invoke(New MyDelegate(AddressOf updateTaskBar))
                Else
                    'do nothing just save to file
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pushes the stored entry at the register-index slider into the set registers.
    ''' </summary>
    Private Sub btnDirectUpdateNow_Click(sender As Object, e As EventArgs) Handles btnDirectUpdateNow.Click
        updateDirectEntry()
    End Sub
    ''' <summary>
    ''' Pushes the stored table entry at the chosen index into the Rx or Tx set registers without
    ''' changing the table or SRAM. Does nothing unless both dut and gainLut are set.
    ''' </summary>
    Private Sub updateDirectEntry()
        ' The index comes from trkRegisterLutIndex, not from the editor's slider.
        Dim sramIndex As Byte = CByte(trkRegisterLutIndex.Value)
        Dim newFeEntry As LutEntryFe
        Dim newVgaEntry As LutEntryVga
        If Not IsNothing(dut) Then
            If Not IsNothing(gainLut) Then
                ' The values are the ones stored in gainLut, so unsaved editor changes are not
                ' what gets written.
                newFeEntry = gainLut.GetLookupTableFeEntry(sramIndex)
                newVgaEntry = gainLut.GetLookupTableVgaEntry(sramIndex)
                Try
                    Dim feStringEnumeration As List(Of KeyValuePair(Of String, UInt16))
                    Dim vgaStringEnumeration As List(Of KeyValuePair(Of String, UInt16))
                    'open the board
                    Dim lutTimedOut As Boolean = False
                    ToolStripProgressBar.Value = 0
                    ToolStripProgressBar.Minimum = 0
                    ToolStripProgressBar.Step = 1
                    ToolStripProgressBar.Maximum = 100
                    OpenBoard(lutTimedOut)
                    Dim deviceId As Byte = Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex))
                    ' An isRx of 1 selects the Rx set registers, and any other value selects Tx.
                    If newFeEntry.isRx = 1 Then
                        'Update set register values
                        feStringEnumeration = dut.updateRxFeSet(newFeEntry)
                        Thread.Sleep(1)
                        Application.DoEvents()
                        vgaStringEnumeration = dut.updateRxVgaSet(newVgaEntry)
                        Thread.Sleep(1)
                        Application.DoEvents()
                    Else
                        'Update set register values
                        feStringEnumeration = dut.updateTxFeSet(newFeEntry)
                        Thread.Sleep(1)
                        Application.DoEvents()
                        vgaStringEnumeration = dut.updateTxVgaSet(newVgaEntry)
                        Thread.Sleep(1)
                        Application.DoEvents()
                    End If
                    'Then do progress and logging here
                    For Each KVP As KeyValuePair(Of String, UInt16) In feStringEnumeration
                        If Not KVP.Key.StartsWith("REGISTER") Then
                            logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), KVP.Key, KVP.Value)
                            Application.DoEvents()
                        End If
                    Next
                    For Each KVP As KeyValuePair(Of String, UInt16) In vgaStringEnumeration
                        If Not KVP.Key.StartsWith("REGISTER") Then
                            logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), KVP.Key, KVP.Value)
                            Application.DoEvents()
                        End If
                    Next
                Catch ex As Exception
                    ' A failure in either update skips all logging for this entry. The message is
                    ' the inner exception's when there is one.
                    If Not IsNothing(ex.InnerException) Then
                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing Gain LUT entry to set register" + vbCrLf + ex.InnerException.Message)
                            resetFtdiBoardSyncGui()
                        End Using
                    Else
                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing Gain LUT entry to set register" + vbCrLf + ex.Message)
                            resetFtdiBoardSyncGui()
                        End Using
                    End If
                End Try
                ' The status text and full bar are shown after success or failure alike.
                ToolStripSentLabel.ForeColor = Color.Black
                If tmrProgressBarClear.Enabled = True Then
                    tmrProgressBarClear.Enabled = False
                End If
                ToolStripSentLabel.Text = "Gain Set Register Programmed!"
                tmrProgressBarClear.Enabled = True
                ToolStripProgressBar.Value = 100
                Me.Invoke(New MyDelegate(AddressOf updateTaskBar))
            End If
        End If
    End Sub
End Class
