' Keeps the form's controls and the device object `dut` in step in both directions. A timer tick
' polls the USB driver for the number of connected interface boards; when that count changes, it
' closes the device, rebuilds the serial-number list and reopens a board. User edits on trackbars,
' numeric up-downs, checkboxes and menu items go through control_ValueChanged, which looks up the
' control's name in controlDictionaryToField and writes each mapped property of DUT_TYPE by
' reflection. Property-change notifications from the device go through dutClass_ValueChanged,
' which pushes the value back into every control bound to that property. Two shared flags stop the
' echo: CONTROL_CHANGED_VALUE makes dutClass_ValueChanged ignore notifications caused by a GUI
' write, and SETTING_DEFAULT_VALUES makes control_ValueChanged ignore value changes made by code.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polling handler. It does nothing until `dut` exists, and it reacts only when the board count
    ''' differs from the count stored on the previous tick.
    ''' </summary>
    Private Sub tmrDutConnection_Tick(sender As Object, e As EventArgs)

        If Not IsNothing(dut) Then

            Try

                ' Without a valid driver handle, the board count cannot be asked for, so the Else
                ' branch shows a driver-missing state and disables auto-detect instead.
                If dut.HasValidDriverHandle Then
                    Dim numDevices As UInt32 = 0

                    ' numDevices is filled in through the ByRef argument. It stays 0 if the call
                    ' leaves it untouched.
                    dut.GetNumberOfConnectedDevices(numDevices)

                    ' Plugging in a second board moves the count from 1 to 2: the device is
                    ' closed, the list is rebuilt, 2 is stored and a board is opened again. On the
                    ' next tick the counts match, so nothing happens until another board is
                    ' plugged in or removed.
                    If _connectedInterfaceCount <> numDevices Then

                        ' The current connection is closed before the boards are enumerated again,
                        ' so an open handle to a board that may have gone away is not kept.
                        If dut.IsOpen Then
                            dut.close()
                        End If

                        ' Every count change sets needsSpiConfiguration, and so does a polling
                        ' failure in the Catch below.
                        needsSpiConfiguration = True

                        UpdateInterfaceSerialNumberComboBox()

                        ' The new count is stored only after the combo box has been rebuilt. If
                        ' the rebuild throws, the stored count stays old and the next tick tries
                        ' again.
                        _connectedInterfaceCount = CInt(numDevices)

                        Dim boardsDetected As String = String.Format("{0} USB Interface boards were detected.", numDevices)
                        logBitFieldObj.AddLogEntry(String.Format("{0} USB Interface boards were detected.", numDevices))
                        Dim autoOpen As Boolean = True
                        ' A True argument is passed here, while the write paths in
                        ' control_ValueChanged pass False.
                        OpenBoard(autoOpen)
                    End If
                Else
                    ' The combo box gets a single placeholder item so that SelectedIndex 0 stays
                    ' valid while no adapter can be used.
                    VALID_ADAPTER_CONNECTED = False
                    cbAdapterSerialNumbers.Items.Clear()
                    cbAdapterSerialNumbers.Items.Add("USB Interface Drivers Not Found")
                    cbAdapterSerialNumbers.SelectedIndex = 0
                    btnAutoDetectDevice.Enabled = False
                    toolStrLblConnectionStatus.Text = MESSAGE_NO_USB_DRIVER_DETECTED
                End If

            Catch ex As Exception
                ' _connectedInterfaceCount is left unchanged on failure, so the next tick compares
                ' against the last good count and retries.
                toolStrLblConnectionStatus.Text = "Unable to poll the FTDI USB Device for number of connected devices."
                needsSpiConfiguration = True
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Fills cbAdapterSerialNumbers with the serial numbers of the connected boards and sets
    ''' VALID_ADAPTER_CONNECTED, the auto-detect button and the status text to match. An empty
    ''' result and a failed query are handled the same way.
    ''' </summary>
    Private Sub UpdateInterfaceSerialNumberComboBox()
        toolStrLblConnectionStatus.Text = MESSAGE_SEARCHING_USB_BOARDS

        ' Forces the status strip to paint the searching message now, because the enumeration
        ' below runs on the UI thread and would otherwise block the repaint until it ends.
        mainStatusStrip.Refresh()

        Dim serialNumberResult() As String
        Try
            serialNumberResult = dut.GetSerialNumberArrayConfiguredDeviceType()
        Catch ex As Exception
            ' A failed enumeration becomes an empty array, so it takes the same "None" path as
            ' having no boards.
            serialNumberResult = New String() {}
        End Try

        ' With results, the list is replaced and the first serial number is selected. Without
        ' results, the single placeholder "None" is selected instead, so index 0 is valid in both
        ' branches.
        If serialNumberResult.Length > 0 Then
            cbAdapterSerialNumbers.Items.Clear()
            Dim serialNumberString As String
            For Each serialNumberString In serialNumberResult
                cbAdapterSerialNumbers.Items.Add(serialNumberString)
            Next
            cbAdapterSerialNumbers.SelectedIndex = 0
            VALID_ADAPTER_CONNECTED = True
            toolStrLblConnectionStatus.Text = MESSAGE_CONNECTED_USB_BOARDS
            btnAutoDetectDevice.Enabled = True
        Else
            VALID_ADAPTER_CONNECTED = False
            cbAdapterSerialNumbers.Items.Clear()
            cbAdapterSerialNumbers.Items.Add("None")
            cbAdapterSerialNumbers.SelectedIndex = 0
            btnAutoDetectDevice.Enabled = False
            toolStrLblConnectionStatus.Text = MESSAGE_NO_USB_BOARDS_DETECTED
        End If
    End Sub

    ''' <summary>
    ''' Runs when the device object raises a property change. The property name is treated as a
    ''' register field name. Its current value is read back and written into every control whose
    ''' field list contains that name.
    ''' </summary>
    Public Sub dutClass_ValueChanged(sender As Object, e As EventArgs)

        ' Skipped while control_ValueChanged is writing. Otherwise each property the GUI writes
        ' would be fed straight back into the control the user is still moving.
        If Not CONTROL_CHANGED_VALUE Then
            Dim senderDUT As F57XX_DLL.f57xx = DirectCast(sender, F57XX_DLL.f57xx)
            ' The event args are cast to PropertyChangedEventArgs, so the raiser must pass that
            ' type.
            Dim reg_name_string As String = CType(e, System.ComponentModel.PropertyChangedEventArgs).PropertyName

            Dim updatedValue As UInt16 = 0
            Try
                ' The register value is read back from the device object instead of being taken
                ' from the event, so the control shows what the object now holds.
                updatedValue = senderDUT.getClassVariableValue(reg_name_string)

            Catch ex As Exception
                ' An InnerException's message is preferred when there is one, because it usually
                ' holds the underlying error rather than a wrapper's message. After the log entry
                ' and the message box, the handler returns without touching any control.
                If Not IsNothing(ex.InnerException) Then
                    logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." & vbCrLf & ex.InnerException.Message)
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Software exception detected" & vbCrLf & ex.InnerException.Message)
                    End Using
                Else
                    logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." & vbCrLf & ex.Message)
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Software exception detected." & vbCrLf & ex.Message)
                    End Using
                End If
                Return
            End Try

            ' Every mapping is scanned, not just the first hit, because one field name may be
            ' bound to several controls. Each of those controls gets the value.
            For Each searchControl As KeyValuePair(Of String, List(Of String)) In controlDictionaryToField
                For Each searchString As String In searchControl.Value
                    ' Names are compared ignoring case, so "RegA" in the map matches a
                    ' notification for "rega".
                    If String.Equals(searchString, reg_name_string, StringComparison.OrdinalIgnoreCase) Then
                        ' Raised around the assignment so the control's own change event reaches
                        ' control_ValueChanged and returns there without writing the value back to
                        ' the device.
                        SETTING_DEFAULT_VALUES = True

                        ' The search covers child containers (searchAllChildren True), and only
                        ' the first control found with that name is updated.
                        Dim controlCollection As Control() = Controls.Find(searchControl.Key, True)
                        Dim control As Control = controlCollection(0)
                        Dim control_type As Type = control.GetType

                        ' The runtime type must equal one of the type constants exactly. A control
                        ' of any other type is left unchanged, but the flag is still reset below.
                        If control_type = TRACKBAR_TYPE Then
                            DirectCast(control, idtGTRackBar).Value = updatedValue
                        ElseIf control_type = NUMERIC_UPDOWN_TYPE Then
                            DirectCast(control, NumericUpDown).Value = updatedValue

                        ElseIf control_type = CHECKBOX_LABEL_TYPE Then
                            ' Convert.ToBoolean treats any non-zero value as True, so a register
                            ' value of 2 checks the box just as 1 does.
                            DirectCast(control, checkBoxWithLabel).Checked = Convert.ToBoolean(updatedValue)

                        ElseIf control_type = CHECKBOX_TYPE Then
                            DirectCast(control, CheckBox).Checked = Convert.ToBoolean(updatedValue)

                        ElseIf control_type = INVERTED_CHECKBOX_TYPE Then
                            DirectCast(control, InvertedCheckbox).Checked = Convert.ToBoolean(updatedValue)

                        End If

                        SETTING_DEFAULT_VALUES = False
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Central handler for GUI edits. It finds the control's mapped field names, writes the
    ''' control's value to each one through reflection on `dut`, logs each write with the selected
    ''' chip address, and then updates the progress bar and status label.
    ''' </summary>
    Public Sub control_ValueChanged(sender As Object, e As EventArgs)
        If Not SETTING_DEFAULT_VALUES Then

            ' While this flag is set, dutClass_ValueChanged ignores the notifications caused by
            ' the writes below.
            CONTROL_CHANGED_VALUE = True

            Try
                ' Dispatch uses the exact runtime type, so a subclass of one of these control
                ' types matches no Case and nothing is written.
                Select Case sender.GetType() 'Set the value of the new control based on the type of trackbar
                    Case TRACKBAR_TYPE
                        ' Debouncing for sliders. While SEND_SLIDER_DATA is False, the latest
                        ' sender and args are stored and tmrSliderDelaySend is restarted.
                        ' Switching Enabled off and on resets its interval, so a steady drag keeps
                        ' pushing the send back until the slider rests.
                        If SEND_SLIDER_DATA = False Then
                            If tmrSliderDelaySend.Enabled Then
                                SliderDelaySender = sender
                                sliderDelayEvent = e
                                tmrSliderDelaySend.Enabled = False
                                tmrSliderDelaySend.Enabled = True
                            Else
                                SliderDelaySender = sender
                                sliderDelayEvent = e
                                tmrSliderDelaySend.Enabled = True
                            End If
                            Exit Sub ' Slider sends data during mouse move not mouse up
                        End If
                        Dim currentTrackbar As idtGTRackBar = DirectCast(sender, idtGTRackBar)

                        ' Duplicate trackbars are brought in line before the write, with the flag
                        ' argument True.
                        If controlDictionaryDuplicates.ContainsKey(currentTrackbar.Name) Then
                            updateDuplicateTrackbars(currentTrackbar, controlDictionaryDuplicates(currentTrackbar.Name), True)
                        End If

                        OpenBoard(False)

                        ' The auto-close timer is stopped while the writes run and started again
                        ' afterwards, which also restarts its full interval after the last write.
                        tmrAutoClose.Enabled = False
                        If controlDictionaryToField.ContainsKey(currentTrackbar.Name) Then

                            For Each searchString As String In controlDictionaryToField(currentTrackbar.Name)
                                ' Non-public instance properties are included, so a field name may
                                ' map to a property that is not public on the device type.
                                Dim info2 As System.Reflection.PropertyInfo = DUT_TYPE.GetProperty(searchString, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)

                                ' The write is logged before it is attempted, so a failing write
                                ' shows up in the log as a write followed by the error entry.
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), searchString, CUShort(currentTrackbar.Value))

                                Try
                                    ' PropertyInfo.SetValue wraps an exception thrown inside the
                                    ' setter in a TargetInvocationException. That is why the
                                    ' handler below checks InnerException first for the hardware
                                    ' error text.
                                    info2.SetValue(dut, CUShort(currentTrackbar.Value)) 'Write to FPGA

                                Catch ex As Exception
                                    If Not IsNothing(ex.InnerException) Then
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                                            ' After the message box, resetFtdiBoardSyncGui is
                                            ' called, and the loop then goes on to the next mapped
                                            ' field.
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    Else
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    End If
                                End Try
                            Next
                            tmrAutoClose.Enabled = True
                        End If

                    ' Numeric up-downs follow the same steps as trackbars and write their Decimal
                    ' value as UInt16.
                    Case NUMERIC_UPDOWN_TYPE
                        Dim currentNumericUpDown As NumericUpDown = DirectCast(sender, NumericUpDown)
                        If controlDictionaryDuplicates.ContainsKey(currentNumericUpDown.Name) Then
                            updateDuplicateNumericUpDowns(currentNumericUpDown, controlDictionaryDuplicates(currentNumericUpDown.Name), True)
                        End If

                        OpenBoard(False)

                        tmrAutoClose.Enabled = False
                        If controlDictionaryToField.ContainsKey(currentNumericUpDown.Name) Then
                            For Each searchString As String In controlDictionaryToField(currentNumericUpDown.Name)
                                Dim info3 As System.Reflection.PropertyInfo = DUT_TYPE.GetProperty(searchString, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), searchString, Convert.ToUInt16(currentNumericUpDown.Value))
                                Try
                                    ' Convert.ToUInt16 rounds a Decimal to the nearest integer,
                                    ' with halves going to the even neighbour: 2.5 becomes 2 and
                                    ' 3.5 becomes 4. A negative value or one above 65535 throws
                                    ' and is handled by the Catch below.
                                    info3.SetValue(dut, Convert.ToUInt16(currentNumericUpDown.Value)) 'Write to FPGA

                                Catch ex As Exception
                                    If Not IsNothing(ex.InnerException) Then
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    Else
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    End If
                                End Try
                            Next
                            tmrAutoClose.Enabled = True
                        End If
                    Case CHECKBOX_TYPE
                        Dim currentCheckbox As CheckBox = DirectCast(sender, CheckBox)
                        If controlDictionaryDuplicates.ContainsKey(currentCheckbox.Name) Then
                            ' Duplicates are mirrored with the default flag, so their own change
                            ' events are suppressed and only this checkbox's mapped fields are
                            ' written.
                            updateDuplicateCheckboxes(currentCheckbox, controlDictionaryDuplicates(currentCheckbox.Name))
                        End If

                        OpenBoard(False)

                        tmrAutoClose.Enabled = False
                        If controlDictionaryToField.ContainsKey(currentCheckbox.Name) Then
                            For Each searchString As String In controlDictionaryToField(currentCheckbox.Name)
                                Dim info4 As System.Reflection.PropertyInfo = DUT_TYPE.GetProperty(searchString, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), searchString, CUShort(Convert.ToInt32(currentCheckbox.Checked)))
                                Try
                                    ' Convert.ToInt32(Boolean) gives 1 for True and 0 for False,
                                    ' so checkboxes write 1 or 0. VB's CInt(True) would give -1
                                    ' instead.
                                    info4.SetValue(dut, CUShort(Convert.ToInt32(currentCheckbox.Checked))) 'Write to FPGA

                                Catch ex As Exception
                                    If Not IsNothing(ex.InnerException) Then
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    Else
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    End If
                                End Try
                            Next
                            tmrAutoClose.Enabled = True
                        End If
                    Case INVERTED_CHECKBOX_TYPE
                        ' InvertedCheckbox is handled like CheckBox: its Checked value is written
                        ' as 1 or 0, with no inversion done in this handler.
                        Dim currentCheckbox As InvertedCheckbox = DirectCast(sender, InvertedCheckbox)
                        If controlDictionaryDuplicates.ContainsKey(currentCheckbox.Name) Then
                            updateDuplicateCheckboxes(currentCheckbox, controlDictionaryDuplicates(currentCheckbox.Name))
                        End If

                        OpenBoard(False)

                        tmrAutoClose.Enabled = False
                        If controlDictionaryToField.ContainsKey(currentCheckbox.Name) Then
                            For Each searchString As String In controlDictionaryToField(currentCheckbox.Name)
                                Dim info5 As System.Reflection.PropertyInfo = DUT_TYPE.GetProperty(searchString, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), searchString, CUShort(Convert.ToInt32(currentCheckbox.Checked)))
                                Try
                                    info5.SetValue(dut, CUShort(Convert.ToInt32(currentCheckbox.Checked))) 'Write to FPGA

                                Catch ex As Exception
                                    If Not IsNothing(ex.InnerException) Then
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    Else
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    End If
                                End Try
                            Next
                            tmrAutoClose.Enabled = True
                        End If
                    Case CHECKBOX_LABEL_TYPE
                        ' checkBoxWithLabel follows the same steps and writes its Checked value as
                        ' 1 or 0.
                        Dim currentCheckbox As checkBoxWithLabel = DirectCast(sender, checkBoxWithLabel)
                        If controlDictionaryDuplicates.ContainsKey(currentCheckbox.Name) Then
                            updateDuplicateCheckboxes(currentCheckbox, controlDictionaryDuplicates(currentCheckbox.Name))
                        End If

                        OpenBoard(False)

                        tmrAutoClose.Enabled = False
                        If controlDictionaryToField.ContainsKey(currentCheckbox.Name) Then
                            For Each searchString As String In controlDictionaryToField(currentCheckbox.Name)
                                Dim info5 As System.Reflection.PropertyInfo = DUT_TYPE.GetProperty(searchString, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), searchString, CUShort(Convert.ToInt32(currentCheckbox.Checked)))
                                Try
                                    info5.SetValue(dut, CUShort(Convert.ToInt32(currentCheckbox.Checked))) 'Write to FPGA

                                Catch ex As Exception
                                    If Not IsNothing(ex.InnerException) Then
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    Else
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    End If
                                End Try
                            Next
                            tmrAutoClose.Enabled = True
                        End If

                    Case MENUITEM_TYPE
                        ' Menu items have no duplicate mirroring step, and they are converted
                        ' differently from checkboxes.
                        Dim currentMenuItem As MenuItem = DirectCast(sender, MenuItem)

                        'Needs to max value; however, checkbox.Checked is a Boolean, so the value 'True' will be converted to '-1'.
                        'Therefore, if the sender.Checked is 'True', then pass -1 to the property

                        OpenBoard(False)

                        ' The same stop and restart of the auto-close timer around the writes as
                        ' in the other cases.
                        tmrAutoClose.Enabled = False
                        If controlDictionaryToField.ContainsKey(currentMenuItem.Name) Then
                            For Each searchString As String In controlDictionaryToField(currentMenuItem.Name)
                                Dim info5 As System.Reflection.PropertyInfo = DUT_TYPE.GetProperty(searchString, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public)
                                logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), searchString, CUShort(currentMenuItem.Checked))
                                Try
                                    ' CUShort(True) in VB gives 65535, all bits set, while False
                                    ' gives 0. That makes this the maximum value the existing
                                    ' comment above asks for, unlike the 1 that checkboxes write.
                                    info5.SetValue(dut, CUShort(currentMenuItem.Checked)) 'Write to FPGA

                                Catch ex As Exception
                                    If Not IsNothing(ex.InnerException) Then
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    Else
                                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))
                                        Using New CenteredMessageBox(Me)
                                            MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                                            resetFtdiBoardSyncGui()
                                        End Using
                                    End If
                                End Try
                            Next
                            tmrAutoClose.Enabled = True
                        End If
                End Select

                ' This block runs after the Select for every handled type. It also runs when no
                ' Case matched or the control had no field mapping.
                ToolStripProgressBar.Maximum = 100
                ToolStripProgressBar.Value = 98
                ' Invoke runs updateProgressBar on the form's UI thread and waits for it to finish
                ' before the label is updated.
                Invoke(Sub()
                           updateProgressBar()
                       End Sub)
                ToolStripSentLabel.ForeColor = Color.Black
                ToolStripSentLabel.Text = "Device Value Programmed!"

                ' The clear timer is switched off and on so its interval counts from the latest
                ' write, not from an earlier one.
                If tmrProgressBarClear.Enabled = True Then
                    tmrProgressBarClear.Enabled = False
                End If
                tmrProgressBarClear.Enabled = True

            Catch ex As Exception
                ' Errors outside the per-field handlers, such as in OpenBoard or in updating
                ' duplicates, only show a message box and reset. They add no log entry.
                If Not IsNothing(ex.InnerException) Then
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.InnerException.Message)
                        resetFtdiBoardSyncGui()
                    End Using
                Else
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Exception in writing hardware" & vbCrLf & ex.Message)
                        resetFtdiBoardSyncGui()
                    End Using
                End If
            End Try

            ' Cleared at the end of the normal path so device notifications update the controls
            ' again. The slider debounce path leaves the sub before reaching this line.
            CONTROL_CHANGED_VALUE = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the sender's Checked state to each checkbox named in controlList. Layout is suspended
    ''' on all of them first, the values are assigned, and layout is resumed, so only the final
    ''' Me.ResumeLayout(True) performs a layout pass. With the default updateOnlyChildControlValues
    ''' True, SETTING_DEFAULT_VALUES makes the duplicates' change events return from
    ''' control_ValueChanged, so only the sender's mapping reaches the device.
    ''' </summary>
    Private Sub updateDuplicateCheckboxes(ByRef senderControl As CheckBox, ByRef controlList As List(Of String), Optional ByRef updateOnlyChildControlValues As Boolean = True)
        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = True
        End If
        Me.SuspendLayout()
        senderControl.SuspendLayout()

        For Each value As String In controlList
            ' Each name is looked up anew in each pass, and the first match found anywhere in the
            ' form is cast to CheckBox. A name with no match makes the (0) index throw.
            Dim newControl As CheckBox = DirectCast(Me.Controls.Find(value, True)(0), CheckBox)
            newControl.SuspendLayout()
        Next

        For Each value As String In controlList
            Dim newControl As CheckBox = DirectCast(Me.Controls.Find(value, True)(0), CheckBox)
            newControl.Checked = senderControl.Checked
        Next

        For Each value As String In controlList
            Dim newControl As CheckBox = DirectCast(Me.Controls.Find(value, True)(0), CheckBox)
            newControl.ResumeLayout(False)
        Next

        senderControl.ResumeLayout(False)
        ' Passing True performs the layout pass that was held back by the suspensions above.
        Me.ResumeLayout(True)
        ' The flag is cleared only when this method raised it, so a caller passing False keeps
        ' whatever value the flag already had.
        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = False
        End If
    End Sub

End Class
