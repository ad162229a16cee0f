' Form handlers for loading and saving device settings files, finding F57xx devices on the SPI
' bus, filtering the ADC offset temperature box, and driving the gain lookup table pages. Three
' index track bars each copy one entry of the in-memory gainLut table into their page's controls.
' The fast-gain page can also write that index to the device, locally or globally, and optionally
' read the entry back from SRAM; a menu item writes the whole table at once. Handlers share dut,
' gainLut and the selected chip address, and call OpenBoard before reaching the hardware. Most of
' them turn tmrAutoClose off while talking to the device and back on afterwards.
Imports F57XX_DLL
Imports System.Threading
Imports System.Xml
Imports System.Environment
Imports System.Windows.Forms.VisualStyles
Imports System.Runtime.CompilerServices
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads an XML settings file into dut, then pushes those settings to the hardware and
    ''' refreshes every control from the class values. Nothing happens when dut is Nothing or the
    ''' dialog is cancelled.
    ''' </summary>
    Private Sub OpenSettingsFileMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSettingsFileMenuItem.Click
        Dim selectDeviceSettingsFileDialog As OpenFileDialog
        Dim selectedPath As String
        If Not IsNothing(dut) Then
            selectDeviceSettingsFileDialog = New OpenFileDialog
            selectDeviceSettingsFileDialog.CheckFileExists = True
            selectDeviceSettingsFileDialog.AddExtension = True
            selectDeviceSettingsFileDialog.CheckPathExists = True
            selectDeviceSettingsFileDialog.Filter = "XML Files (*.xml)|*.xml"
            selectDeviceSettingsFileDialog.DefaultExt = ".xml"
            selectDeviceSettingsFileDialog.SupportMultiDottedExtensions = True
            selectDeviceSettingsFileDialog.ValidateNames = True
            selectDeviceSettingsFileDialog.Title = "Select the device settings file to load:"
            selectDeviceSettingsFileDialog.InitialDirectory = deviceSettingOpenPath

            If selectDeviceSettingsFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                selectedPath = selectDeviceSettingsFileDialog.FileName
                ' Remembers the chosen folder so the next open or save dialog starts there.
                deviceSettingOpenPath = System.IO.Path.GetDirectoryName(selectedPath)
                Try
                    ' Any exception from here on, whether from parsing, opening the board,
                    ' programming or refreshing controls, lands in the single catch below and
                    ' skips the success message.
                    dut.loadSettingsFile(selectDeviceSettingsFileDialog.FileName)
                    ' The board is opened first, then the loaded settings are programmed once and
                    ' the result list is logged.
                    Dim success As Boolean = OpenBoard(False)
                    ' Requires a chip address to be selected; with SelectedIndex at -1 the Items
                    ' lookup throws and the error box is shown instead.
                    logBitFieldObj.AddAddressedLogEntry(CInt(cbChipAddress.Items(cbChipAddress.SelectedIndex)), "Programming device from settings file")
                    Dim setDeviceResult As List(Of KeyValuePair(Of String, UShort)) = dut.ProgramDevice
                    ' Entries whose key starts with "REGISTER" are left out of the log; every
                    ' other key/value pair is logged as a WRITE at the selected chip address.
                    For Each errStringPair As KeyValuePair(Of String, UShort) In setDeviceResult
                        If Not errStringPair.Key.StartsWith("REGISTER") Then logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, CInt(cbChipAddress.Items(cbChipAddress.SelectedIndex)), errStringPair.Key, errStringPair.Value)
                    Next
                    setControlsWithClassValues()
                Catch ex As Exception
                    'The catch all parent class error catch, but informs the user of all errors
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("There was a problem loading the selected settings file." & vbNewLine & ex.Message & vbNewLine & "Please verify the settings file is present and has not been manually editied then try loading the file again.", "File Open Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Leaving here disposes the message box helper and skips the success box
                        ' below.
                        Exit Sub
                    End Using
                End Try
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Settings file loaded successfully.", "DUT Settings File Load Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes dut's current settings to an XML file chosen by the user. Unlike loading, no board
    ''' access is made here.
    ''' </summary>
    Private Sub SaveSettingsFileMenuItem_Click(sender As Object, e As EventArgs) Handles SaveSettingsFileMenuItem.Click
        Dim selectDeviceSettingsFileDialog As SaveFileDialog
        Dim selectedPath As String
        If Not IsNothing(dut) Then
            selectDeviceSettingsFileDialog = New SaveFileDialog
            ' CheckFileExists is off so a new file name can be typed.
            selectDeviceSettingsFileDialog.CheckFileExists = False
            selectDeviceSettingsFileDialog.AddExtension = True
            selectDeviceSettingsFileDialog.CheckPathExists = True
            selectDeviceSettingsFileDialog.Filter = "XML Files (*.xml)|*.xml"
            selectDeviceSettingsFileDialog.DefaultExt = ".xml"
            selectDeviceSettingsFileDialog.SupportMultiDottedExtensions = True
            selectDeviceSettingsFileDialog.ValidateNames = True
            selectDeviceSettingsFileDialog.Title = "Select the path and enter a filename for the device settings file to save:"
            selectDeviceSettingsFileDialog.InitialDirectory = deviceSettingOpenPath

            If selectDeviceSettingsFileDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                selectedPath = selectDeviceSettingsFileDialog.FileName
                deviceSettingOpenPath = System.IO.Path.GetDirectoryName(selectedPath)
                Try
                    dut.saveSettingsFile(selectDeviceSettingsFileDialog.FileName)
                Catch ex As Exception
                    'The catch all parent class error catch but informs the user of all errors
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("There was a problem saving the settings file." & vbNewLine & ex.Message & vbNewLine & "Please verify the path you have selected has write privledges and try saving the file again.", "File Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Using
                    ' Returning here keeps the success message from showing after a failed save.
                    Exit Sub
                End Try
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Settings file saved successfully.", "Setings File Save Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks dut for every responding chip address and reports the result in one of three ways. With
    ''' exactly one device, it also selects that address in cbChipAddress.
    ''' </summary>
    Private Sub btnSpiAddrSearch_Click(sender As Object, e As EventArgs) Handles btnSpiAddrSearch.Click
        btnSpiAddrSearch.Enabled = False
        ' The button is disabled for the duration so a second search cannot start while the bus is
        ' busy.
        tmrAutoClose.Enabled = False

        Dim tempIndex As Integer
        tempIndex = cbChipDeviceType.SelectedIndex
        Try
            Dim success As Boolean = OpenBoard(False)
            Dim addr As List(Of Byte)
            tmrAutoClose.Enabled = False    'Disable auto close when chatting with device
            ' The result is a list of byte addresses; its count decides which of the three
            ' branches below runs.
            addr = dut.autoDetectChipAddress
            If addr.Count = 0 Then
                'No devices located
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Unable to locate any F57xx devices on the SPI bus." & vbNewLine & "Please make sure the device is powered on and all cables are connected properly.", "Error identifying device address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Try leaves the Using first, so the message box helper is disposed
                    ' before the controls are restored.
                    Exit Try
                End Using
            ElseIf addr.Count = 1 Then
                'Single device located
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Found one F57xx devices on the SPI bus at address " & addr(0).ToString, "F57xx device found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Using
                Dim index As Integer
                ' Items are matched as decimal strings. For example, address 3 matches an item
                ' "3". An address with no matching item leaves the selection unchanged without any
                ' message.
                index = cbChipAddress.Items.IndexOf(addr(0).ToString)
                If index > -1 Then
                    ' The flag is False only during this programmatic selection, so anything
                    ' reading it while the index changes can tell this automatic change from a
                    ' user one.
                    showAddressChangeDialog = False
                    cbChipAddress.SelectedIndex = index
                    showAddressChangeDialog = True
                End If
            Else
                'Multiple devices located
                Dim addrString As String
                addrString = ""
                For addrIndex As Integer = 0 To addr.Count - 1
                    ' Builds text such as "1,2,5," for addresses 1, 2 and 5; the Substring below
                    ' drops the trailing comma to give "1,2,5". This branch always has at least
                    ' two addresses, so the string is never empty.
                    addrString = addrString & addr(addrIndex).ToString & ","
                Next
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Multiple devices detected on the SPI bus at addresses " & addrString.Substring(0, (addrString.Length - 1)) & "." & vbNewLine & "Please select the device you wish to use.", "Multiple devices found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Using
            End If
        Catch ex As Exception
            'The catch all parent class error
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Unable to search for F57xx devices on the SPI bus." & vbNewLine & ex.Message, "Error identifying device address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Using
        End Try
        ' Exceptions are handled above, so the button and auto-close timer are always restored.
        btnSpiAddrSearch.Enabled = True
        tmrAutoClose.Enabled = True
    End Sub

    ''' <summary>
    ''' Identifies the device type on the board and selects the matching entry in cbChipDeviceType.
    ''' If OpenBoard reports failure, nothing is shown and the controls are simply re-enabled.
    ''' </summary>
    Private Sub btnAutoDetectDevice_Click(sender As Object, e As EventArgs) Handles btnAutoDetectDevice.Click
        Dim oldIndex As Integer
        btnAutoDetectDevice.Enabled = False
        tmrAutoClose.Enabled = False
        tmrDetectNotification.Enabled = False
        ' Resets the button's colour to the normal control colour.
        btnAutoDetectDevice.BackColor = Color.FromKnownColor(KnownColor.Control)
        ' The current selection is kept so the code can tell below whether the detected type is
        ' already selected.
        oldIndex = cbChipDeviceType.SelectedIndex
        Try
            Dim success As Boolean = OpenBoard(False)
            If success Then
                tmrAutoClose.Enabled = False    'Disable auto close when chatting with device
                Dim device As F57XX_DEVICE
                device = dut.autoDetectDevice
                ' A result of 9 takes the same error path as a type name with no matching combo
                ' entry.
                If device = 9 Then
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Unable to determine the type of device on the evaluation board." & vbNewLine & "Please make sure the device Is powered on, the hardware serial address matches the GUI setting," & vbNewLine & "And all cables are connected properly.", "Error identifying device type", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Try
                    End Using
                End If
                Dim validStringName As String
                Dim index As Integer
                ' The device enum is turned into its display text, which must match an item in
                ' cbChipDeviceType exactly for IndexOf to find it.
                validStringName = dut.ConvertDeviceNameToString(device)
                index = cbChipDeviceType.Items.IndexOf(validStringName)
                If index > -1 Then
                    If index = oldIndex Then
                        ' Setting SelectedIndex to its current value raises no
                        ' SelectedIndexChanged event, so the handler is called directly to still
                        ' apply the device type.
                        cbChipDeviceType_SelectedIndexChanged(sender, e)
                    Else
                        cbChipDeviceType.SelectedIndex = index
                    End If
                Else
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Unable to determine the type of device on the evaluation board." & vbNewLine & "Please make sure the device Is powered on, the hardware serial address matches the GUI setting," & vbNewLine & "And all cables are connected properly.", "Error identifying device type", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Try
                    End Using
                End If
            End If
        Catch ex As Exception
            'The catch all parent class error
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Unable to determine the type of device on the evaluation board." & vbNewLine & ex.Message, "Error identifying device type", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Using
        End Try
        ' These are re-enabled on every exit path, because all errors are caught above;
        ' tmrDetectNotification stays disabled.
        tmrAutoClose.Enabled = True
        btnAutoDetectDevice.Enabled = True
    End Sub


    ''' <summary>
    ''' Key filter on ASCII codes. A key passes only if it is '-' (45), '.' (46), a digit (48 to 57)
    ''' or Backspace (8); every other key is swallowed. For example, '/' (47) fails both range tests
    ''' and is not 8, so Handled is set.
    ''' </summary>
    Private Sub tbBasicAdcOffsetTemp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbBasicAdcOffsetTemp.KeyPress
        If (Asc(e.KeyChar) <= 44 Or Asc(e.KeyChar) >= 47) And (Asc(e.KeyChar) <= 47 Or Asc(e.KeyChar) >= 58) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The key filter still allows text that is not a number, such as "-", "1.2.3" or "5-".
    ''' Double.TryParse rejects these here.
    ''' </summary>
    Private Sub tbBasicAdcOffsetTemp_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbBasicAdcOffsetTemp.Validating
        Dim validateTextBox As TextBoxEx
        Dim ConvertedValue As Double
        validateTextBox = CType(sender, TextBoxEx)
        ConvertedValue = 0
        If Not Double.TryParse(validateTextBox.Text, ConvertedValue) Then
            Using New CenteredMessageBox(Me)
                validateTextBox.SelectAll()
                MessageBox.Show("Please check the data entered. It Is Not in the correct format.", "Invalid data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Cancelling validation keeps focus in the box until the text parses.
                e.Cancel = True
            End Using
        End If
    End Sub

    Private Sub trkGainLutIndex_ValueChanged(sender As Object, e As EventArgs) Handles trkGainLutIndex.ValueChanged
        ' The controls show the table's entry for the new index, as on the other LUT pages.
        updateGainSelectionGainLutTable()
        ' Auto-send happens only once the form is shown, start-up is over and
        ' CONTROL_CHANGED_VALUE is clear, so programmatic moves of the track bar don't write to
        ' the device.
        If GUI_DISPLAYED And Not GUI_STARTING_UP And Not CONTROL_CHANGED_VALUE Then
            If chkGainLutAutoSend.Checked Then
                btnGainLutUpdateNow_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the selected gain LUT index to the device, with a latch enable, and updates the
    ''' status bar. The transmit or receive direction comes from the table entry's isRx field.
    ''' </summary>
    Private Sub btnGainLutUpdateNow_Click(sender As Object, e As EventArgs) Handles btnGainLutUpdateNow.Click
        If GUI_DISPLAYED And Not GUI_STARTING_UP Then
            If Not IsNothing(dut) Then
                Try
                    Dim success As Boolean = OpenBoard(False)
                    Dim sramAddress As Byte
                    Dim txRX As LUT_TXRX
                    Dim chipAddress As Byte
                    ' The track bar value must fit in 0 to 255, or this conversion throws and the
                    ' catch reports it.
                    sramAddress = CType(trkGainLutIndex.Value, Byte)
                    ' Returns before any write when no table is loaded, though the board has
                    ' already been opened.
                    If IsNothing(gainLut) Then Exit Sub

                    ' An isRx of 0 means transmit; any nonzero value means receive. The label is
                    ' updated to match before the write.
                    If gainLut.GetLookupTableFeEntry(CType(trkGainLutIndex.Value, Byte)).isRx = 0 Then
                        txRX = LUT_TXRX.Tx
                        lblLutEntryTxRx.Text = "TRANSMIT"
                    Else
                        txRX = LUT_TXRX.Rx
                        lblLutEntryTxRx.Text = "RECEIVE"
                    End If
                    ' The chip address is read even for a global write, so a selected address is
                    ' still required.
                    chipAddress = CByte(cbChipAddress.Items(cbChipAddress.SelectedIndex))
                    If rbGainLutLocal.Checked Then
                        ' The local write targets only the selected chip address. The global
                        ' variant below takes no chip address and is logged as a global entry.
                        dut.writeGainLutMode1IndexLocal(sramAddress, chipAddress, txRX, LUT_LATCH_ENABLE.LUT_LATCH_ENABLE_EN)
                        logBitFieldObj.SetFastBeamLocalLogEntry(logWindow.readWriteEnum.WRITE, chipAddress, sramAddress)
                    Else
                        dut.writeGainLutMode1IndexGlobal(sramAddress, txRX, LUT_LATCH_ENABLE.LUT_LATCH_ENABLE_EN)
                        logBitFieldObj.SetFastBeamGlobalLogEntry(logWindow.readWriteEnum.WRITE, sramAddress)
                    End If

                    ToolStripProgressBar.Maximum = 100
                    ' The bar is left at 98 of 100 rather than full.
                    ToolStripProgressBar.Value = 98
                    Me.Invoke(New MyDelegate(AddressOf updateProgressBar))

                    ToolStripSentLabel.ForeColor = Color.Black
                    ToolStripSentLabel.Text = "Gain LUT Index Programmed!"
                    ' Disabling and then enabling the timer restarts its countdown, so the status
                    ' text is cleared one full interval after this latest write.
                    If tmrProgressBarClear.Enabled Then tmrProgressBarClear.Enabled = False
                    tmrProgressBarClear.Enabled = True
                    If GAIN_LUT_COMMAND_EXECUTED = False Then
                        GAIN_LUT_COMMAND_EXECUTED = True
                    End If

                    If chkGainLutReadSRAM.Checked Then
                        ' When read-back is on, the controls are overwritten with the values read
                        ' from device SRAM. These replace the table values shown by the
                        ' ValueChanged handler.
                        updateGainSelectionGainLutTableFromSRAM()
                    End If
                Catch ex As Exception
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Unable to program the Gain LUT index." & vbNewLine & ex.Message, "Error programming Gain LUT index", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' The board and GUI are reset while the error box helper is still in
                        ' scope, after the user dismisses the message.
                        resetFtdiBoardSyncGui()
                    End Using
                End Try

            End If
        End If
    End Sub

    Private Sub ProgramGainLutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgramGainLutToolStripMenuItem.Click
        writeGainLutTableContinuous()
    End Sub

    ''' <summary>
    ''' Turns on or off all edit controls on the SRAM edit page at once. The page is then reloaded
    ''' from the table, so any values typed into the controls are replaced by the stored entry.
    ''' </summary>
    Private Sub chkGainLutEditEn_CheckedChanged(sender As Object, e As EventArgs) Handles chkSramEditEn.CheckedChanged
        Dim enableErrorEntry As Boolean

        enableErrorEntry = chkSramEditEn.Checked
        nudLutEditVga2Ctrl.Enabled = enableErrorEntry
        nudLutEditVga1Ctrl.Enabled = enableErrorEntry
        chkLutEditVga2Aux.Enabled = enableErrorEntry
        chkLutEditVga1Aux.Enabled = enableErrorEntry
        chkLutEditVgaSw3p5.Enabled = enableErrorEntry
        chkLutEditVgaSw0p25.Enabled = enableErrorEntry
        chkSramEditLna1Ctrl.Enabled = enableErrorEntry
        nudSramEdit_Vga_Lna_Ctrl.Enabled = enableErrorEntry
        nudSramEditVga2Bias.Enabled = enableErrorEntry
        nudSramEditVga1Bias.Enabled = enableErrorEntry
        rbSramEditTransmit.Enabled = enableErrorEntry
        rbSramEditReceive.Enabled = enableErrorEntry
        btnLutEditCancel.Enabled = enableErrorEntry
        updateLutEditGainLutTable()
    End Sub

    ''' <summary>
    ''' Refreshes the edit page for the new index; unlike the fast-gain page, nothing is sent to the
    ''' device.
    ''' </summary>
    Private Sub nudGainLutEditIdx_ValueChanged(sender As Object, e As EventArgs) Handles trkSramEditLutIndex.ValueChanged
        updateLutEditGainLutTable()
    End Sub

    ''' <summary>
    ''' Refreshes the direct page from the table for the new index; with auto-send on,
    ''' updateDirectEntry is called on every move.
    ''' </summary>
    Private Sub trkRegisterLutIndex_ValueChanged(sender As Object, e As EventArgs) Handles trkRegisterLutIndex.ValueChanged
        updateDirectGainLutTable()
        If chkDirectAutoSend.Checked Then
            updateDirectEntry()
        End If
    End Sub

    ''' <summary>
    ''' Copies the table's FE and VGA entries for the fast-gain index into the fast-gain controls.
    ''' Nothing changes when dut or gainLut is Nothing.
    ''' </summary>
    Private Sub updateGainSelectionGainLutTable()
        Dim feEntry As LutEntryFe
        Dim vgaEntry As LutEntryVga
        If Not IsNothing(dut) Then
            If Not IsNothing(gainLut) Then
                ' The index is converted to Byte, so a track bar value above 255 would throw here.
                feEntry = gainLut.GetLookupTableFeEntry(CByte(trkGainLutIndex.Value))
                vgaEntry = gainLut.GetLookupTableVgaEntry(CByte(trkGainLutIndex.Value))

                ' Assigning a NumericUpDown value outside its Minimum/Maximum throws, so the table
                ' values must lie within each control's range.
                nudFastGainVga2Ctrl.Value = CDec(vgaEntry.vga2CtrlValue)
                nudFastGainVga1Ctrl.Value = CDec(vgaEntry.vga1CtrlValue)
                ' CBool turns any nonzero field into a checked box and zero into unchecked.
                chkFastGainVga2Aux.Checked = CBool(vgaEntry.vga2AuxValue)
                chkFastGainVga1Aux.Checked = CBool(vgaEntry.vga1AuxValue)
                chkFastGainVgaSw3p5.Checked = CBool(vgaEntry.vgaSw3p5Value)
                ' The vgaSw0p5Value field drives the Sw0p25 check box.
                chkFastGainVgaSw0p25.Checked = CBool(vgaEntry.vgaSw0p5Value)

                chkFastGainLna1Ctrl.Checked = CBool(feEntry.lna1CtrlValue)
                nudFastGain_Vga_Lna_Ctrl.Value = CDec(feEntry.rfVga_lna2_CtrlValue)
                nudFastGainVga2Bias.Value = CDec(feEntry.vga2BiasValue)
                nudFastGainVga1Bias.Value = CDec(feEntry.vga1BiasValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the same fast-gain controls as the table-based refresh, but from two reads of device
    ''' SRAM at the selected chip address. The RX front-end structure read here supplies
    ''' lna2CtrlValue instead of rfVga_lna2_CtrlValue.
    ''' </summary>
    Private Sub updateGainSelectionGainLutTableFromSRAM()
        Dim feEntry As LutEntryRxFe
        Dim vgaEntry As LutEntryVga
        If Not IsNothing(dut) Then
            ' The gainLut guard matches the table-based refresh; the values themselves come from
            ' the device.
            If Not IsNothing(gainLut) Then
                ' Read errors are not caught here; they propagate to the caller, whose catch
                ' reports them.
                vgaEntry = dut.readLocalLut_VgaStruct(CByte(trkGainLutIndex.Value), CByte(cbChipAddress.Items(cbChipAddress.SelectedIndex)))
                feEntry = dut.readLocalLut_RxFeStruct(CByte(trkGainLutIndex.Value), CByte(cbChipAddress.Items(cbChipAddress.SelectedIndex)))

                nudFastGainVga2Ctrl.Value = CDec(vgaEntry.vga2CtrlValue)
                nudFastGainVga1Ctrl.Value = CDec(vgaEntry.vga1CtrlValue)
                chkFastGainVga2Aux.Checked = CBool(vgaEntry.vga2AuxValue)
                chkFastGainVga1Aux.Checked = CBool(vgaEntry.vga1AuxValue)
                chkFastGainVgaSw3p5.Checked = CBool(vgaEntry.vgaSw3p5Value)
                chkFastGainVgaSw0p25.Checked = CBool(vgaEntry.vgaSw0p5Value)

                chkFastGainLna1Ctrl.Checked = CBool(feEntry.lna1CtrlValue)
                nudFastGain_Vga_Lna_Ctrl.Value = CDec(feEntry.lna2CtrlValue)
                nudFastGainVga2Bias.Value = CDec(feEntry.vga2BiasValue)
                nudFastGainVga1Bias.Value = CDec(feEntry.vga1BiasValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the table entry at the SRAM edit index into the edit controls, including its
    ''' transmit/receive direction.
    ''' </summary>
    Private Sub updateLutEditGainLutTable()
        Dim feEntry As LutEntryFe
        Dim vgaEntry As LutEntryVga

        If Not IsNothing(dut) Then
            If Not IsNothing(gainLut) Then
                feEntry = gainLut.GetLookupTableFeEntry(CByte(trkSramEditLutIndex.Value))
                vgaEntry = gainLut.GetLookupTableVgaEntry(CByte(trkSramEditLutIndex.Value))

                nudLutEditVga2Ctrl.Value = CDec(vgaEntry.vga2CtrlValue)
                nudLutEditVga1Ctrl.Value = CDec(vgaEntry.vga1CtrlValue)
                chkLutEditVga2Aux.Checked = CBool(vgaEntry.vga2AuxValue)
                chkLutEditVga1Aux.Checked = CBool(vgaEntry.vga1AuxValue)
                chkLutEditVgaSw3p5.Checked = CBool(vgaEntry.vgaSw3p5Value)
                chkLutEditVgaSw0p25.Checked = CBool(vgaEntry.vgaSw0p5Value)

                chkSramEditLna1Ctrl.Checked = CBool(feEntry.lna1CtrlValue)
                nudSramEdit_Vga_Lna_Ctrl.Value = CDec(feEntry.rfVga_lna2_CtrlValue)
                nudSramEditVga2Bias.Value = CDec(feEntry.vga2BiasValue)
                nudSramEditVga1Bias.Value = CDec(feEntry.vga1BiasValue)
                If feEntry.isRx = 0 Then
                    lblLutEditTxRx.Text = "TRANSMIT"
                Else
                    lblLutEditTxRx.Text = "RECEIVE"
                End If
                ' Both radio buttons are set from one isRx value, so exactly one is checked. For
                ' example, isRx = 2 gives Receive checked and Transmit unchecked.
                rbSramEditTransmit.Checked = Not CBool(feEntry.isRx)
                rbSramEditReceive.Checked = CBool(feEntry.isRx)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the table entry at the direct-page index into the direct controls. Direction is shown
    ''' only as label text, with no radio buttons.
    ''' </summary>
    Private Sub updateDirectGainLutTable()
        Dim feEntry As LutEntryFe
        Dim vgaEntry As LutEntryVga
        If Not IsNothing(dut) Then
            If Not IsNothing(gainLut) Then
                feEntry = gainLut.GetLookupTableFeEntry(CByte(trkRegisterLutIndex.Value))
                vgaEntry = gainLut.GetLookupTableVgaEntry(CByte(trkRegisterLutIndex.Value))

                nudDirectVga2Ctrl.Value = CDec(vgaEntry.vga2CtrlValue)
                nudDirectVga1Ctrl.Value = CDec(vgaEntry.vga1CtrlValue)
                chkDirectVga2Aux.Checked = CBool(vgaEntry.vga2AuxValue)
                chkDirectVga1Aux.Checked = CBool(vgaEntry.vga1AuxValue)
                chkDirectVgaSw3p5.Checked = CBool(vgaEntry.vgaSw3p5Value)
                chkDirectVgaSw0p25.Checked = CBool(vgaEntry.vgaSw0p5Value)

                chkDirectLna1Ctrl.Checked = CBool(feEntry.lna1CtrlValue)
                nudDirect_Vga_Lna_Ctrl.Value = CDec(feEntry.rfVga_lna2_CtrlValue)
                nudDirectVga2Bias.Value = CDec(feEntry.vga2BiasValue)
                nudDirectVga1Bias.Value = CDec(feEntry.vga1BiasValue)
                If feEntry.isRx = 0 Then
                    lblDirectTxRx.Text = "TRANSMIT"
                Else
                    lblDirectTxRx.Text = "RECEIVE"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the whole FE and VGA tables to the selected chip in one call and reports progress.
    ''' Unlike the single-index write, it first checks for a connected adapter.
    ''' </summary>
    Public Sub writeGainLutTableContinuous()
        If Not IsNothing(dut) Then
            If Not IsNothing(gainLut) Then
                If Not VALID_ADAPTER_CONNECTED Then
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("No USB Interface adapter Is present." & vbNewLine & "Readback will be cancelled", "No USB Interface Adapter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Exiting inside the Using disposes the message box helper. No timers have
                        ' been touched yet at this point.
                        Exit Sub
                    End Using
                End If
                ' OpenBoard runs outside the Try, so an exception from it goes to the caller
                ' rather than to the catch below.
                Dim success As Boolean = OpenBoard(False)
                Try
                    ' Holding the clear timer off keeps it from wiping the status bar during the
                    ' write.
                    tmrProgressBarClear.Enabled = False
                    ToolStripProgressBar.Value = 0
                    ToolStripProgressBar.Minimum = 0
                    ToolStripProgressBar.Step = 1
                    ToolStripProgressBar.Maximum = 100

                    tmrAutoClose.Enabled = False    'Disable auto close when chatting with device

                    dut.writeLutStatic(gainLut.lutFe, gainLut.lutVga, CByte(cbChipAddress.Items(cbChipAddress.SelectedIndex)))
                    ' Reported as programmed only once the write has returned.
                    ToolStripProgressBar.Value = 100
                    Me.Invoke(New MyDelegate(AddressOf updateProgressBar))
                    ToolStripSentLabel.Text = "Gain LUT Data Programmed!"
                    ToolStripSentLabel.ForeColor = Color.Black
                Catch ex As Exception
                    ' The inner exception's message is preferred when present. Either message is
                    ' logged with the text up to its colon removed, then shown in full.
                    If Not IsNothing(ex.InnerException) Then
                        logBitFieldObj.AddAddressedLogEntry(CInt(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing Gain LUT entry to hardware" & vbNewLine & ex.InnerException.Message)
                            resetFtdiBoardSyncGui()
                        End Using
                    Else
                        logBitFieldObj.AddAddressedLogEntry(CInt(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing Gain LUT entry to hardware" & vbNewLine & ex.Message)
                            resetFtdiBoardSyncGui()
                        End Using
                    End If
                End Try
                ' Runs after success or failure: the clear timer restarts its countdown, the
                ' taskbar is updated and auto-close is turned back on.
                If tmrProgressBarClear.Enabled Then tmrProgressBarClear.Enabled = False
                tmrProgressBarClear.Enabled = True
                Me.Invoke(New MyDelegate(AddressOf updateTaskBar))
                tmrAutoClose.Enabled = True
            End If
        End If

    End Sub
End Class
