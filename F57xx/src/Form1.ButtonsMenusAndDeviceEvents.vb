' Handles the form's buttons, menu items and device events: a repeated temperature reading,
' writing or reading all values, a hardware reset with optional default programming, linking of
' slider or spin-box controls, and log handling. Most device actions follow the same sequence:
' check that dut exists, call OpenBoard, talk to dut, and mirror each field or register access to
' logBitFieldObj or logRegisterObj with the chip address selected in cbChipAddress. The module
' shares form-wide state with the rest of Form1, including dut, the control dictionaries, the
' CONTROL_CHANGED_VALUE flag and the auto-close and progress timers.
Imports System.Threading
Imports System.Runtime.InteropServices
Imports F57XX_DLL

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joined with COMPANY_NAME into the About dialog's title.
    ''' </summary>
    Private Const PRODUCT_NAME As String = "mmWave Upconverter / Downconverter"
    Private Const COMPANY_NAME As String = "Elmerex Electronics America, Inc."

#Region "Controls"
#End Region

    ''' <summary>
    ''' Takes nudBasicAdcTempCount samples of the DATA_TEMP field, with each sample bracketed by
    ''' writing TEMP to 1 and then to 0. OSC_EN is held at 1 for the whole run. The result is shown
    ''' as a digital value (average or median) and as a scaled value computed as median times slope
    ''' plus offset.
    ''' </summary>
    Private Sub btnBasicAdcMeasTemp_Click(sender As Object, e As EventArgs) Handles btnBasicAdcMeasTemp.Click
        'read ADC value and convert
        'bit fields: TEMP=1, ADC_DONE_TEMP, DATA_TEMP, TEMP=0

        Dim use_adc_flag As Boolean = False

        tabTxVgaFeSet.Focus()

        ' Values written to the enable fields: 1 starts a sample or OSC_EN, and 0 ends it.
        Dim tempStart_value As UShort = 1
        Dim oscStart_value As UShort = 1
        Dim tempEnd_value As UShort = 0


        ' The clicked button is disabled for the whole measurement so a repeat click can't start
        ' an overlapping run. Every exit path enables it again.
        Dim btnPressed As Button = sender
        btnPressed.Enabled = False
        Dim btnName As String = btnPressed.Name

        Dim bitField_Enable_str As String = Nothing
        Dim bitField_Data_str As String = Nothing
        Dim bitField_Done_str As String = Nothing

        Dim digValTB_regName_asControl As TextBoxEx = Nothing
        Dim repeatCount_regName_asControl As NumericUpDown = Nothing
        Dim slopeTB_fieldName_asControl As TextBoxEx = Nothing
        Dim offsetTB_fieldName_asControl As TextBoxEx = Nothing
        Dim valueTB_fieldName_asControl As TextBoxEx = Nothing
        bitField_Data_str = "DATA_TEMP"
        bitField_Enable_str = "TEMP"
        bitField_Done_str = "ADC_DONE_TEMP"
        digValTB_regName_asControl = tbBasicAdcDigValTemp
        slopeTB_fieldName_asControl = tbBasicAdcSlopeTemp
        offsetTB_fieldName_asControl = tbBasicAdcOffsetTemp
        valueTB_fieldName_asControl = tbBasicAdcValueTemp
        repeatCount_regName_asControl = nudBasicAdcTempCount

        ' Old results are cleared first, so a failed run leaves the boxes empty rather than
        ' showing stale numbers.
        digValTB_regName_asControl.Text = ""
        valueTB_fieldName_asControl.Text = ""

        ' If there is no dut, nothing is measured and only the cleared boxes change.
        If Not IsNothing(dut) Then
            Dim valid_state As Boolean = False
            OpenBoard(valid_state)
            Try
                dut.OSC_EN = oscStart_value
                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), "OSC_EN", oscStart_value)

                ' The fields are found by name through reflection on DUT_TYPE, including
                ' non-public instance properties. The strings above must therefore match property
                ' names exactly; a missing name gives Nothing, and the first SetValue then throws
                ' into the Catch below.
                Dim bitField_Enable_Prop = DUT_TYPE.GetProperty(bitField_Enable_str, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim bitField_Done_Prop = DUT_TYPE.GetProperty(bitField_Done_str, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim bitField_Data_Prop = DUT_TYPE.GetProperty(bitField_Data_str, Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

                Dim asyncAdc_Val_holder As UInteger = 0

                ' A count of N gives an upper bound of N - 1, so the array holds exactly N
                ' samples, one per loop pass.
                Dim adcRepeat_holder(Convert.ToInt32(nudBasicAdcTempCount.Value - 1)) As UShort

                For adcValue As Integer = 0 To Convert.ToInt32(nudBasicAdcTempCount.Value - 1)

                    bitField_Enable_Prop.SetValue(dut, tempStart_value)
                    logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), bitField_Enable_str, tempStart_value)

                    Dim timeoutCounter As Integer
                    ' When use_adc_flag is set, the done field is polled up to 25 times with 2 ms
                    ' sleeps, roughly 50 ms plus read time. If it never goes nonzero, the user is
                    ' told and the handler returns with the button enabled again.
                    If use_adc_flag = True Then
                        Dim timeoutTripped As Boolean = False
                        Dim adc_done_value As UShort = 0
                        For timeoutCounter = 1 To 25
                            adc_done_value = bitField_Done_Prop.GetValue(dut)
                            logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), bitField_Done_str, adc_done_value)
                            If adc_done_value > 0 Then
                                timeoutTripped = True
                                Exit For
                            Else
                                Thread.Sleep(2)
                            End If
                        Next

                        If timeoutTripped = False Then
                            'adc never completed!
                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Unable to read sensor measurement complete bit from DUT")
                            End Using
                            btnPressed.Enabled = True
                            Exit Sub
                        End If

                    End If

                    ' GetValue returns Object, which is narrowed to UShort here. The running total
                    ' is kept in a UInteger so that many 16-bit samples can be added without
                    ' wrapping.
                    adcRepeat_holder(adcValue) = bitField_Data_Prop.GetValue(dut)
                    asyncAdc_Val_holder = asyncAdc_Val_holder + adcRepeat_holder(adcValue)
                    logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), bitField_Data_str, adcRepeat_holder(adcValue))

                    bitField_Enable_Prop.SetValue(dut, tempEnd_value)
                    logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), bitField_Enable_str, tempEnd_value)

                Next

                ' Math.Round uses banker's rounding on the midpoint. For example, samples 10 and
                ' 11 sum to 21, 21 / 2 = 10.5, and this gives 10.
                Dim asyncAdc_Val As UInteger = Math.Round(asyncAdc_Val_holder / adcRepeat_holder.Count)

                ' The array is sorted in place so the median can be taken by index. The average
                ' was computed before this, so it does not depend on order.
                Array.Sort(adcRepeat_holder)

                Dim adcMedian As UShort
                If adcRepeat_holder.Count Mod 2 = 0 Then
                    ' For an even count the two middle elements are averaged. For example, [10,
                    ' 12, 14, 20] has count 4, Math.Round(4 / 2) = 2, so indices 1 and 2 give (12
                    ' + 14) / 2 = 13. CInt keeps the sum from being limited to UShort.
                    adcMedian = Math.Round((CInt(adcRepeat_holder(Math.Round(adcRepeat_holder.Count / 2) - 1)) + CInt(adcRepeat_holder(Math.Round(adcRepeat_holder.Count / 2)))) / 2)
                Else
                    ' For an odd count, Floor picks the single middle index. For example, a count
                    ' of 5 gives Floor(2.5) = 2.
                    adcMedian = adcRepeat_holder(Math.Floor(adcRepeat_holder.Count / 2))
                End If

                ' OSC_EN is cleared before the slope and offset text is parsed, so a parse failure
                ' still leaves it at 0.
                dut.OSC_EN = tempEnd_value
                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), "OSC_EN", tempEnd_value)

                ' Double.Parse throws on empty or non-numeric text, and that exception is reported
                ' by the Catch below.
                Dim bitField_Slope As Double = Double.Parse(slopeTB_fieldName_asControl.Text)
                Dim bitField_Offset As Double = Double.Parse(offsetTB_fieldName_asControl.Text)

                ' The radio button only chooses which digital value is displayed.
                If rbAdvTempAvgAvg.Checked Then
                    digValTB_regName_asControl.Text = asyncAdc_Val.ToString
                Else
                    digValTB_regName_asControl.Text = adcMedian.ToString
                End If

                ' The scaled value is computed from the median in both modes. For example, median
                ' 1000, slope 0.1 and offset -40 give 60, shown as "60.00".
                Dim adjusted_Ang_Val As Double = adcMedian * bitField_Slope + bitField_Offset
                valueTB_fieldName_asControl.Text = String.Format("{0:###0.00}", adjusted_Ang_Val)

            Catch ex As Exception
                ' Reflection calls wrap device exceptions, so the inner message is preferred when
                ' present because it carries the actual cause.
                If Not IsNothing(ex.InnerException) Then
                    logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." & vbNewLine & ex.InnerException.Message)
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Software exception detected" & vbNewLine & ex.InnerException.Message)
                    End Using
                Else
                    logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." & vbNewLine & ex.Message)
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Software exception detected." & vbNewLine & ex.Message)
                    End Using
                End If
            End Try

        End If

        btnPressed.Enabled = True
        btnPressed.Focus()

    End Sub

    ''' <summary>
    ''' Walks the whole control tree depth first, so every nested control is passed to
    ''' SetDoubleBuffered, not only the direct children.
    ''' </summary>
    Private Sub DoubleBufferControls(ByVal control As Control)
        For Each ctrl As Control In control.Controls
            SetDoubleBuffered(ctrl)

            'Recurse Through Child Controls
            If ctrl.Controls.Count > 0 Then
                DoubleBufferControls(ctrl)
            End If

        Next
    End Sub

    ''' <summary>
    ''' DoubleBuffered is a protected property on Control, so it can only be set from outside
    ''' through reflection with NonPublic included. Controls that have no such property are left
    ''' unchanged.
    ''' </summary>
    Private Sub SetDoubleBuffered(ByVal control As Control)
        'disables graphic flickering between valueChanged events
        Dim doubleBufferPropertyInfo As Reflection.PropertyInfo = control.GetType().GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
        If doubleBufferPropertyInfo IsNot Nothing Then
            doubleBufferPropertyInfo.SetValue(control, True)
        End If
    End Sub

    ''' <summary>
    ''' Writes the device defaults through dut.ProgramDeviceDefaults and logs each field written. It
    ''' then refreshes the progress bar and the controls, and optionally writes the gain table. It
    ''' returns False when no adapter is present or the write throws; otherwise it returns True,
    ''' including when dut is Nothing.
    ''' </summary>
    Private Function programDeviceDefaults() As Boolean
        'Used to write the control.DEVICE_DEFAULT properites to the chip
        If Not IsNothing(dut) Then
            If VALID_ADAPTER_CONNECTED = False Then
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("No USB Interface adapter is present." & vbNewLine & "Writing will be cancelled", "No USB Interface Adapter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Using
                Return False
            End If
            Dim valid_state As Boolean = False
            OpenBoard(valid_state)
            ' The auto-disconnect timer is stopped so the link can't be closed partway through the
            ' defaults write.
            tmrAutoClose.Enabled = False 'disables auto-disconnect timer
            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), "Programming device with default values")
            Try
                Dim programmedValues As List(Of KeyValuePair(Of String, UInt16)) = dut.ProgramDeviceDefaults
                For Each kvp As KeyValuePair(Of String, UInt16) In programmedValues
                    ' Entries whose key starts with "REGISTER" are kept out of the bit-field log,
                    ' so only named fields appear there. DoEvents lets the log window repaint
                    ' during a long write.
                    If Not kvp.Key.StartsWith("REGISTER") Then
                        logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), kvp.Key, kvp.Value)
                        Application.DoEvents()
                    End If
                Next
                Application.DoEvents()

                ' The bar is set to 98 of 100, and updateProgressBar is run through Invoke to show
                ' it.
                ToolStripProgressBar.Maximum = 100
                ToolStripProgressBar.Value = 98
                Me.Invoke(Sub() updateProgressBar())
                ToolStripSentLabel.Text = "Device Value Programmed!"
                ToolStripSentLabel.ForeColor = Color.Black
                ' A WinForms Timer restarts its interval when it is disabled and enabled again, so
                ' the clear delay is counted from this write rather than an earlier one.
                If tmrProgressBarClear.Enabled = True Then tmrProgressBarClear.Enabled = False 'ensure that we refresh the time before clearing
                tmrProgressBarClear.Enabled = True

                ' The control values are refreshed from the class after the defaults write.
                setControlsWithClassValues()
            Catch ex As Exception
                If Not IsNothing(ex.InnerException) Then
                    ' RemoveTextUpToColon trims the message before it is logged. The GUI
                    ' connection state is then reset, and False tells callers such as the reset
                    ' handler not to report success.
                    logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Exception in writing hardware" & vbNewLine & ex.InnerException.Message)
                        resetFtdiBoardSyncGui()
                    End Using
                    btnSetDefaults.Enabled = True
                    Return False
                Else
                    logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Exception in writing hardware" & vbNewLine & ex.Message)
                        resetFtdiBoardSyncGui()
                    End Using
                    btnSetDefaults.Enabled = True
                    Return False
                End If
            End Try
            tmrAutoClose.Enabled = True 're-enables auto-disconnect timer

            ' The gain table is written only after the defaults succeeded and only when its
            ' checkbox is ticked.
            If Me.chkIncludeGainLUT.Checked = True Then
                writeGainLutTableContinuous()
            End If
        End If
        Return True

    End Function

    Private Sub btnSetDefaults_Click(sender As System.Object, e As System.EventArgs) Handles btnSetDefaults.Click
        pbBlockDiagram.Focus()
        ' The button is disabled during programming because the DoEvents calls inside could
        ' otherwise process another click and start a second write.
        btnSetDefaults.Enabled = False

        programDeviceDefaults()

        btnSetDefaults.Enabled = True
    End Sub

    ''' <summary>
    ''' Both update buttons share this handler, which pushes the current control values into the dut
    ''' class via setClassValuesWithControlValues.
    ''' </summary>
    Private Sub btnUpdateAll_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdateAllRegister.Click, btnUpdateAllBitField.Click
        'Used to write the control.bitField values to the chip
        btnUpdateAllRegister.Enabled = False

        If Not IsNothing(dut) Then
            Dim valid_state As Boolean = False
            OpenBoard(valid_state)
            setClassValuesWithControlValues()
        End If

        btnUpdateAllRegister.Enabled = True
    End Sub

    ''' <summary>
    ''' Both read buttons share this handler, which loads the device values into the controls.
    ''' Finally enables the button again whether the read succeeds or throws.
    ''' </summary>
    Private Sub btnReadAll_Click(sender As System.Object, e As System.EventArgs) Handles btnReadAllRegister.Click, btnReadAllBitField.Click
        'Used to read the DUT class values and place them into the controls
        Try
            btnReadAllRegister.Enabled = False

            If Not IsNothing(dut) Then
                Dim valid_state As Boolean = False
                OpenBoard(valid_state)
                setControlsWithDeviceValues()
            End If
        Catch ex As Exception
            Using New CenteredMessageBox(Me)
                MessageBox.Show("There was an exception reading current values from the chip." & vbNewLine & ex.Message, "Error reading values from device", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Using
        Finally
            btnReadAllRegister.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, toggles the reset line, and then either reads the device's current
    ''' values back into the form or programs the defaults. The completion message after programming
    ''' appears only when programDeviceDefaults returned True, because that function already reports
    ''' its own failures.
    ''' </summary>
    Private Sub ResetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles btnToggleReset.Click, ResetToolStripMenuItem.Click
        'Used to toggle the pin
        If Not IsNothing(dut) Then
            If VALID_ADAPTER_CONNECTED = False Then
                Using New CenteredMessageBox(Me)
                    MessageBox.Show("No USB Interface adapter is present." & vbNewLine & "Readback will be cancelled", "No USB Interface Adapter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Using
                Exit Sub
            End If

            Dim userResponse As DialogResult
            Using New CenteredMessageBox(Me)
                userResponse = MessageBox.Show("Do you want to reset all devices with the hardware reset pin?", "Confirm Reset", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            End Using
            If userResponse = DialogResult.No Then
                Exit Sub
            End If

            Dim valid_state As Boolean = False
            OpenBoard(valid_state)
            ' Nothing is toggled unless OpenBoard left the connection open.
            If dut.IsOpen = True Then

                dut.toggleResetLine()

                Using New CenteredMessageBox(Me)
                    userResponse = MessageBox.Show("Do you want to program all devices with the recommended default values?", "Program default values", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                End Using
                If userResponse = DialogResult.No Then
                    'don't program, update the form with the revision values

                    valid_state = False
                    ' OpenBoard is called again after the reset before any further access.
                    OpenBoard(valid_state)
                    setControlsWithDeviceValues()

                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Reset complete.", "Done!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                ElseIf userResponse = DialogResult.Yes Then
                    'program the default values, then update the form

                    valid_state = False
                    OpenBoard(valid_state)
                    Dim programming_occured As Boolean = programDeviceDefaults()
                    setControlsWithClassValues()

                    If programming_occured = True Then
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Reset and Programming complete. Device programmed with default values.", "Done!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Using
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when a link checkbox changes. When checked, it makes the master control drive all of
    ''' its linked children: the children are disabled, their values copied from the master, and
    ''' their own change handlers detached. When unchecked, each child gets back its own field
    ''' mapping and handler.
    ''' </summary>
    Private Sub updateControlsWithSync(sender As System.Object, e As System.EventArgs)
        'Regardless if linking or unlinking, a value has occured.
        CONTROL_CHANGED_VALUE = True 'inhibits the control_valueChanged routine

        'Grab information from the control and force a checkstate
        Dim senderCheckBox As CheckBox = sender
        ' The checkbox name is the key into controlDictionarySyncs. Controls.Find searches
        ' recursively, and indexing (0) throws if no control of that name exists.
        Dim syncObj As controlSync = controlDictionarySyncs(senderCheckBox.Name)
        Dim senderMasterControlString As String = syncObj.GetMasterControl

        Me.SuspendLayout()

        Dim masterTrackBar As idtGTRackBar = Nothing
        Dim masterNUDBar As NumericUpDown = Nothing

        'Locate the master control
        Dim senderControl As Control = Me.Controls.Find(senderMasterControlString, True)(0)

        Dim senderControl_type As Type = senderControl.GetType
        ' Type equality is exact, so a subclass of the trackbar or NumericUpDown type matches
        ' neither branch.
        If senderControl_type = TRACKBAR_TYPE Then
            masterTrackBar = senderControl
        ElseIf senderControl_type = NUMERIC_UPDOWN_TYPE Then
            masterNUDBar = senderControl
        End If

        senderControl.SuspendLayout()

        For Each controlString As String In syncObj.GetChildControlNames
            Dim tempControl As Control = Me.Controls.Find(controlString, True)(0)
            tempControl.SuspendLayout()
            ' Children are disabled while linked, because their value then comes only from the
            ' master.
            tempControl.Enabled = Not senderCheckBox.Checked
        Next

        If senderCheckBox.Checked = True Then
            'Use "Add" code to add a new element
            controlDictionaryDuplicates(senderMasterControlString) = syncObj.GetChildControlNames

            'reset the list of strings
            controlDictionaryToField(senderMasterControlString) = New List(Of String)
            ' The master's field list becomes its own field followed by every child field, so one
            ' master change writes all linked fields.
            controlDictionaryToField(senderMasterControlString).Add(syncObj.GetMasterFieldName)
            For Each childCtrlFieldName As String In syncObj.GetChildControlFields
                controlDictionaryToField(senderMasterControlString).Add(childCtrlFieldName)
            Next

            'clear out references to the child controls
            For Each childControlName As String In syncObj.GetChildControlNames
                ' The children's own entries are removed so that, while linked, they map to no
                ' field of their own.
                controlDictionaryToField.Remove(childControlName)
            Next

            Try
                'Remove the child handlers and set the child values
                For Each childControlString As String In syncObj.GetChildControlNames
                    Dim childControl As Control = Me.Controls.Find(childControlString, True)(0)
                    Dim childControlType As Type = childControl.GetType
                    ' The copy reads from the master variable of the same kind as the child, so
                    ' children are expected to be the same control type as the master. Handlers
                    ' are removed first so the assignment doesn't fire a separate write per child.
                    If childControlType = TRACKBAR_TYPE Then
                        Dim childTrackBar As idtGTRackBar = childControl
                        RemoveHandler childTrackBar.ValueChanged, AddressOf control_ValueChanged
                        childTrackBar.Value = masterTrackBar.Value
                    ElseIf childControlType = NUMERIC_UPDOWN_TYPE Then
                        Dim childNUD As NumericUpDown = childControl
                        RemoveHandler childNUD.ValueChanged, AddressOf control_ValueChanged
                        childNUD.Value = masterNUDBar.Value
                    End If
                Next

                ' The shared change routine is called once for the master, so the value is written
                ' to every field in the master's list.
                control_ValueChanged(senderControl, e)

            Catch ex As Exception
                Using New CenteredMessageBox(Me)
                    MessageBox.Show(ex.Message)
                End Using
                ' Falls through to the end, which resumes the layouts and clears the flag.
            End Try

        Else
            'Use "Remove" code to remove current element


            controlDictionaryToField(senderMasterControlString).Clear()

            ' Unlinking restores a one-to-one mapping: the master goes back to its own field, and
            ' each child gets its own field and change handler again.
            controlDictionaryToField(senderMasterControlString) = New List(Of String) From {syncObj.GetMasterFieldName}

            For Each childControlNameFieldPair As controlFieldPair In syncObj.GetChildControlFieldPairs
                controlDictionaryToField(childControlNameFieldPair.controlNameString) = New List(Of String) From {childControlNameFieldPair.dutBitFieldName}

                'Add handler for track / nud change events
                Dim controlChild As Control = Me.Controls.Find(childControlNameFieldPair.controlNameString, True)(0)
                Dim controlChildType As Type = controlChild.GetType
                If controlChildType = TRACKBAR_TYPE Then
                    AddHandler DirectCast(controlChild, idtGTRackBar).ValueChanged, AddressOf control_ValueChanged
                ElseIf controlChildType = NUMERIC_UPDOWN_TYPE Then
                    AddHandler DirectCast(controlChild, NumericUpDown).ValueChanged, AddressOf control_ValueChanged
                End If
            Next

            Try
                controlDictionaryDuplicates.Remove(senderMasterControlString)
            Catch
            End Try
        End If

        'Resume layouts of the master and child controls, then the form
        senderControl.ResumeLayout(False)

        For Each controlString As String In syncObj.GetChildControlNames
            Dim tempControl As Control = Me.Controls.Find(controlString, True)(0)
            tempControl.ResumeLayout(False)
        Next

        ' Child and master layouts are resumed without layout, and the form then lays out once.
        ' The inhibit flag is cleared only after all dictionary and handler changes are done.
        Me.ResumeLayout(True)
        CONTROL_CHANGED_VALUE = False

    End Sub

    Private Sub VerifyEveryWriteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerifyEveryWriteToolStripMenuItem.Click
        ' The menu check state is toggled here in code and then copied to
        ' dut.READBACK_EVERY_WRITE. Without a dut, only the check mark changes.
        VerifyEveryWriteToolStripMenuItem.Checked = Not VerifyEveryWriteToolStripMenuItem.Checked

        If Not IsNothing(dut) Then
            dut.READBACK_EVERY_WRITE = VerifyEveryWriteToolStripMenuItem.Checked
        End If
    End Sub

    Private Sub btnClearLog_Click(sender As System.Object, e As System.EventArgs) Handles btnClearFieldLog.Click
        logBitFieldObj.ClearLogDisplay()
    End Sub

    ''' <summary>
    ''' A failure to save the log is reported in a dialog instead of ending the application.
    ''' </summary>
    Private Sub btnSaveLog_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveFieldLog.Click
        Try
            logBitFieldObj.SaveLogFile()
        Catch ex As Exception
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Exception in saving log file to disk." & vbNewLine & ex.Message, "Unable to save log file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' Receives the dut's register-written notifications and logs them to the register log. The
    ''' address is shown as at least two hex digits (26 becomes "0x1A", 256 becomes "0x100"), and
    ''' the value is narrowed to UShort. DoEvents lets the log repaint during long sequences.
    ''' </summary>
    Private Sub dutClass_registerWritten(sender As F57XX_DLL.f57xx, registerAddress As UInteger, registerValue As UInteger)
        logRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, sender.chipAddress, String.Format("0x{0:X2}", registerAddress), CUShort(registerValue))
        Application.DoEvents()
    End Sub

    Private Sub dutClass_registerRead(sender As F57XX_DLL.f57xx, registerAddress As UInteger, registerValue As UInteger)
        logRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, sender.chipAddress, String.Format("0x{0:X2}", registerAddress), CUShort(registerValue))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The error variants have no value, so only the address and the error kind are logged.
    ''' </summary>
    Private Sub dutClass_registerWriteError(sender As F57XX_DLL.f57xx, registerAddress As UInteger)
        logRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE_ERROR, sender.chipAddress, String.Format("0x{0:X2}", registerAddress))
        Application.DoEvents()
    End Sub

    Private Sub dutClass_registerReadError(sender As F57XX_DLL.f57xx, registerAddress As UInteger)
        logRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ_ERROR, sender.chipAddress, String.Format("0x{0:X2}", registerAddress))
        Application.DoEvents()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you want to exit?", "Exit Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' The version shown comes from Application.ProductVersion, and the dialog title is built from
    ''' the two constants.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show("mmWave Upconverter / Downconverter Evaluation Software" & vbNewLine & "Version " & Application.ProductVersion & vbNewLine & "Copyright © 2020-2021 Elmerex Electronics America, Inc." & vbNewLine & "All rights reserved." & vbNewLine & vbNewLine & "http://www.elmerex.com", String.Format("{0} {1} Application Software", COMPANY_NAME, PRODUCT_NAME))
    End Sub

    Private Sub InstallIODriversToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InstallIODriversToolStripMenuItem.Click
        ' A new help form is created on each click and shown modally, so the main form waits until
        ' it closes.
        Dim frmFtdiDriverHelpObj As New frmFtdiDriverHelp
        frmFtdiDriverHelpObj.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exceptions from Process.Start, such as when no handler for the link is available, are caught
    ''' so a click can't end the application.
    ''' </summary>
    Private Sub pbCompanyLogo_Click(sender As System.Object, e As System.EventArgs) Handles pbCompanyLogo.Click, toolStrLblWebLink.Click
        Try
            Process.Start(COMPANY_URL)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EVBConnectionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EVBConnectionsToolStripMenuItem.Click
        Dim frmF57xxConnectionHelp As New F57xxConnectionHelp
        frmF57xxConnectionHelp.ShowDialog()
    End Sub

    Private Sub btnClearRegisterLog_Click(sender As System.Object, e As System.EventArgs) Handles btnClearRegisterLog.Click
        logRegisterObj.ClearLogDisplay()
    End Sub

    Private Sub btnSaveRegisterLog_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveRegisterLog.Click
        Try
            logRegisterObj.SaveLogFile()
        Catch ex As Exception
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Exception in saving log file to disk." & vbNewLine & ex.Message, "Unable to save log file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Using
        End Try
    End Sub

End Class
