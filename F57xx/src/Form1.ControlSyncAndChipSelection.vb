' Keeps the form's controls and the device object dut in step in both directions, and reacts to
' the chip address, clock speed and device type selectors. controlDictionaryToField maps each
' control name to the class field or property names it shows. The three sync routines walk that
' map, find each control by name anywhere in the form, and convert between UShort values and the
' control's Checked or Value. setControlsWithClassValues and setControlsWithDeviceValues fill
' controls from dut, while setClassValuesWithControlValues pushes control values into dut; each
' advances the status-strip progress bar once per control and restarts tmrProgressBarClear at the
' end. SETTING_DEFAULT_VALUES is the shared flag raised while controls are being set from code,
' and picking a device type loads that device's default gain lookup table before either
' programming defaults or reading current values back.
Imports System.IO
Imports System.Threading
Imports System.Threading.Thread
Imports F57XX_DLL
Imports System.Reflection
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Local declarations

    'Create a dictionary to track which control is binded to which internal class property/field

    ' Keep a local tracker handler for logging.

    Private Const defaultF5728ZHGainLutName As String = "F5728ZH_Default_Lookup_Table.csv"
    ''' <summary>
    ''' Default gain lookup table file names. The device type handler picks one by matching text in
    ''' the selected item, joins it with defaultLutPath and loads the result into f57xx_GainLut.
    ''' </summary>
    Private Const defaultF5728ZJGainLutName As String = "F5728ZJ_Default_Lookup_Table.csv"
    Private Const defaultF5728ZKGainLutName As String = "F5728ZK_Default_Lookup_Table.csv"
    Private Const defaultF5728ZLGainLutName As String = "F5728ZL_Default_Lookup_Table.csv"

#Region "useful functions"
    ''' <summary>
    ''' Private function that updates the controls duplicated by two instances of a control to be the same due to a change.
    ''' </summary>
    ''' <param name="senderControl"></param>
    ''' <param name="controlList"></param>
    ''' <param name="updateOnlyChildControlValues"></param>
    Private Sub updateDuplicateCheckboxes(ByRef senderControl As InvertedCheckbox,
                                          ByRef controlList As List(Of String),
                                          Optional ByRef updateOnlyChildControlValues As Boolean = True)

        ' The flag is raised only when the caller asks for it, so a caller that already holds
        ' SETTING_DEFAULT_VALUES True can pass False and have it left untouched here.
        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = True
        End If

        ' Layout is suspended on the form, the sender and every listed copy before any value
        ' changes, so changing several copies does not trigger a layout pass per control.
        Me.SuspendLayout()
        senderControl.SuspendLayout()
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            ' Each name must match at least one control in the form's tree, searched recursively,
            ' and the first match is used. An unknown name makes the (0) index throw, and a match
            ' of another type makes the cast throw.
            CType(Me.Controls.Find(ctrlName, True)(0), InvertedCheckbox).SuspendLayout()
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            ' Copies the sender's Checked state to every listed copy, so all instances show the
            ' same value.
            CType(Me.Controls.Find(ctrlName, True)(0), InvertedCheckbox).Checked = senderControl.Checked
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), InvertedCheckbox).ResumeLayout(False)
        Next
        senderControl.ResumeLayout(False)
        ' Children resume with False so no layout runs per control; the single layout pass is
        ' requested here on the form.
        Me.ResumeLayout(True)

        ' Cleared under the same condition it was raised, so with the default True the flag always
        ' ends False, even if it was True on entry.
        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = False
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the InvertedCheckbox overload, but for checkBoxWithLabel copies: suspend
    ''' all, copy Checked from the sender, then resume all. SETTING_DEFAULT_VALUES is raised around
    ''' the copy when updateOnlyChildControlValues is True.
    ''' </summary>
    Private Sub updateDuplicateCheckboxes(ByRef senderControl As checkBoxWithLabel,
                                          ByRef controlList As List(Of String),
                                          Optional ByRef updateOnlyChildControlValues As Boolean = True)

        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = True
        End If

        Me.SuspendLayout()
        senderControl.SuspendLayout()
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), checkBoxWithLabel).SuspendLayout()
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), checkBoxWithLabel).Checked = senderControl.Checked
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), checkBoxWithLabel).ResumeLayout(False)
        Next
        senderControl.ResumeLayout(False)
        Me.ResumeLayout(True)

        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = False
        End If

    End Sub

    ''' <summary>
    ''' Trackbar version of the same sequence: it copies the sender's Value to each named
    ''' idtGTRackBar, so every copy ends on the sender's number.
    ''' </summary>
    Private Sub updateDuplicateTrackbars(ByRef senderControl As idtGTRackBar,
                                         ByRef controlList As List(Of String),
                                         Optional ByRef updateOnlyChildControlValues As Boolean = True)

        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = True
        End If

        Me.SuspendLayout()
        senderControl.SuspendLayout()
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), idtGTRackBar).SuspendLayout()
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), idtGTRackBar).Value = senderControl.Value
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), idtGTRackBar).ResumeLayout(False)
        Next
        senderControl.ResumeLayout(False)
        Me.ResumeLayout(True)

        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = False
        End If

    End Sub

    ''' <summary>
    ''' NumericUpDown version. Assigning Value outside a box's Minimum..Maximum throws
    ''' ArgumentOutOfRangeException, so every copy's range must include the sender's value.
    ''' </summary>
    Private Sub updateDuplicateNumericUpDowns(ByRef senderControl As NumericUpDown,
                                              ByRef controlList As List(Of String),
                                              Optional ByRef updateOnlyChildControlValues As Boolean = True)

        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = True
        End If

        Me.SuspendLayout()
        senderControl.SuspendLayout()
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), NumericUpDown).SuspendLayout()
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), NumericUpDown).Value = senderControl.Value
        Next
        For Each ctrlName As String In controlList 'Find the controls matching each of the names in the list
            CType(Me.Controls.Find(ctrlName, True)(0), NumericUpDown).ResumeLayout(False)
        Next
        senderControl.ResumeLayout(False)
        Me.ResumeLayout(True)

        If updateOnlyChildControlValues Then
            SETTING_DEFAULT_VALUES = False
        End If

    End Sub


    ''' <summary>
    ''' Function that is called to read the DLL internal variable values, and adjust all the GUI values accordingly.  This function is called after initializing the DLL code default values.
    ''' </summary>
    Private Sub setControlsWithClassValues()

        ' Raised for the whole pass so the control changes below are marked as made by code. The
        ' early exit on an exception lowers it again before leaving.
        SETTING_DEFAULT_VALUES = True

        'iterate through the dictionary, and get each corresponding class field value
        Dim totalCount As Integer = controlDictionaryToField.Keys.Count
        ' Value is reset first and Maximum equals the number of bound controls, so each iteration
        ' advances one step. For 3 controls the bar reads 1, 2, 3, and updateProgressBar raises
        ' Maximum to 4 on the last step.
        ToolStripProgressBar.Value = 0
        ToolStripProgressBar.Minimum = 0
        ToolStripProgressBar.Step = 1
        ToolStripProgressBar.Maximum = totalCount

        For Each ctrlName As String In controlDictionaryToField.Keys

            ' Invoke runs updateProgressBar synchronously on the thread that owns the form and
            ' waits for it before the control is looked up.
            Me.Invoke(Sub() updateProgressBar())

            'Only supports a single field bound to a control.
            'If more than one field should be bound to a single control, it would need redesigned.
            Dim relatedControl As Control = Me.Controls.Find(ctrlName, True)(0)

            ' A control can list several names. dut.getClassVariableValue is asked for each in
            ' order, and the Select below decides whether later names are still applied.
            For Each fieldName As String In controlDictionaryToField(ctrlName)

                Dim newValue As UShort = 0
                ' Any failure ends the whole sync. The inner exception's message is logged and
                ' shown when there is one, otherwise the exception's own. Controls already updated
                ' keep their new values.
                Try
                    newValue = dut.getClassVariableValue(fieldName)
                Catch ex As Exception
                    If Not IsNothing(ex.InnerException) Then
                        logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." + vbNewLine + ex.InnerException.Message)

                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Software exception detected" + vbNewLine + ex.InnerException.Message)
                        End Using

                    Else
                        logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." + vbNewLine + ex.Message)

                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Software exception detected." + vbNewLine + ex.Message)
                        End Using

                    End If
                    SETTING_DEFAULT_VALUES = False
                    Exit Sub
                End Try

                ' Matches the control's exact runtime type against the stored type constants; a
                ' control whose type equals none of them is left unchanged.
                Select Case relatedControl.GetType

                    Case TRACKBAR_TYPE
                        ' For trackbars and numeric boxes, Exit For stops after the first field
                        ' name, so only the first listed field sets their value. Checkbox types go
                        ' on through every listed field, and the last one decides the final state.
                        CType(relatedControl, idtGTRackBar).Value = newValue
                        Exit For
                    Case NUMERIC_UPDOWN_TYPE
                        ' CDec widens the UShort; the assignment throws if the value lies outside
                        ' the box's Minimum..Maximum.
                        CType(relatedControl, NumericUpDown).Value = CDec(newValue)
                        Exit For
                    Case CHECKBOX_TYPE
                        ' Convert.ToBoolean maps 0 to False and any non-zero value, such as 1 or
                        ' 255, to True.
                        CType(relatedControl, CheckBox).Checked = Convert.ToBoolean(newValue)
                    Case INVERTED_CHECKBOX_TYPE
                        CType(relatedControl, InvertedCheckbox).Checked = Convert.ToBoolean(newValue)
                    Case CHECKBOX_LABEL_TYPE
                        CType(relatedControl, checkBoxWithLabel).Checked = Convert.ToBoolean(newValue)

                End Select

            Next 'Next field in dictionary entry

        Next 'Next control to update

        ' Lowered only after every control was set. The bar is then pinned to totalCount and the
        ' status text updated.
        SETTING_DEFAULT_VALUES = False

        ToolStripProgressBar.Value = totalCount
        ToolStripSentLabel.Text = "Device Sync Sucessful!"
        ' Turning the timer off before on restarts its interval, so the bar is cleared a full
        ' interval after this sync rather than at a tick left over from an earlier one.
        If tmrProgressBarClear.Enabled Then tmrProgressBarClear.Enabled = False
        tmrProgressBarClear.Enabled = True

    End Sub

    Private Sub setControlsWithDeviceValues()

        ' Both guards show an error and return before SETTING_DEFAULT_VALUES or the progress bar
        ' are touched, so a refused readback leaves the form unchanged.
        If IsNothing(dut) Then

            'The dut class is not yet initialized.  Throw an error message and cease any action on the request.
            Using New CenteredMessageBox(Me)
                MessageBox.Show("No DUT class available to read from the harware." + vbNewLine + "Readback will be cancelled",
                                "No DUT Class Available",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End Using

            Exit Sub
        End If

        If Not VALID_ADAPTER_CONNECTED Then

            Using New CenteredMessageBox(Me)
                MessageBox.Show("No USB Interface adapter is present." + vbNewLine + "Readback will be cancelled",
                                "No USB Interface Adapter",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End Using

            Exit Sub

        End If

        ' Raised across the readback so each control change below is marked as driven by code.
        SETTING_DEFAULT_VALUES = True

        'iterate through the dictionary, and get each corresponding class field value
        Dim totalCount As Integer = controlDictionaryToField.Keys.Count
        ToolStripProgressBar.Value = 0
        ToolStripProgressBar.Minimum = 0
        ToolStripProgressBar.Step = 1
        ToolStripProgressBar.Maximum = totalCount

        For Each ctrlName As String In controlDictionaryToField.Keys

            Me.Invoke(Sub() updateProgressBar())
            ' DoEvents lets pending window messages run between controls, so the status strip
            ' repaints during a long readback. It also lets other UI events run while this loop is
            ' still in progress.
            Application.DoEvents()

            'Only supports a single field bound to a control.
            'If more than one field should be bound to a single control, it would need redesigned.
            Dim relatedControl As Control = Me.Controls.Find(ctrlName, True)(0)

            For Each fieldName As String In controlDictionaryToField(ctrlName)

                Dim newValue As UShort = 0
                ' Names are looked up as instance properties, public or not. A name with no
                ' matching property on DUT_TYPE is skipped without any message, leaving its
                ' control as it was.
                Dim prop As PropertyInfo = DUT_TYPE.GetProperty(fieldName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

                If Not IsNothing(prop) Then

                    Try

                        ' Getting the value runs the property's getter on dut, and the returned
                        ' Object is converted to UShort on assignment. The read is logged with the
                        ' address selected in cbChipAddress, the property name and the value.
                        newValue = prop.GetValue(dut)
                        logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), fieldName, newValue)

                    Catch ex As Exception

                        ' Exceptions thrown inside a getter called through reflection arrive
                        ' wrapped in TargetInvocationException, so the inner exception holds the
                        ' underlying message when present. The log receives that message after it
                        ' passes through RemoveTextUpToColon.
                        If Not IsNothing(ex.InnerException) Then
                            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))

                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Exception in reading hardware" + vbNewLine + ex.InnerException.Message)
                                resetFtdiBoardSyncGui()
                            End Using

                        Else

                            logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))

                            Using New CenteredMessageBox(Me)
                                MessageBox.Show("Exception in reading hardware" + vbNewLine + ex.Message)
                                resetFtdiBoardSyncGui()
                            End Using

                        End If
                        ' A failed read abandons the rest of the readback: the flag is lowered,
                        ' the bar filled, the status text cleared and the clear timer restarted.
                        ' Controls up to this one keep the values already read.
                        SETTING_DEFAULT_VALUES = False

                        ToolStripProgressBar.Value = totalCount
                        ToolStripSentLabel.ForeColor = Color.Black
                        Me.Invoke(Sub() updateProgressBar())
                        ToolStripSentLabel.Text = ""

                        If tmrProgressBarClear.Enabled Then tmrProgressBarClear.Enabled = False
                        tmrProgressBarClear.Enabled = True

                        Exit Sub

                    End Try

                    ' Unlike setControlsWithClassValues there is no Exit For here, so every listed
                    ' property is read and applied in turn, and the last one decides what a
                    ' multi-field control shows.
                    Select Case relatedControl.GetType

                        Case TRACKBAR_TYPE
                            CType(relatedControl, idtGTRackBar).Value = newValue
                        Case NUMERIC_UPDOWN_TYPE
                            CType(relatedControl, NumericUpDown).Value = CDec(newValue)
                        Case CHECKBOX_TYPE
                            CType(relatedControl, CheckBox).Checked = Convert.ToBoolean(newValue)
                        Case INVERTED_CHECKBOX_TYPE
                            CType(relatedControl, InvertedCheckbox).Checked = Convert.ToBoolean(newValue)
                        Case CHECKBOX_LABEL_TYPE
                            CType(relatedControl, checkBoxWithLabel).Checked = Convert.ToBoolean(newValue)

                    End Select

                End If

            Next 'Next field in dictionary entry

        Next 'Next control to update

        ' Reached only when no property read threw.
        SETTING_DEFAULT_VALUES = False
        ToolStripProgressBar.Value = totalCount
        ToolStripSentLabel.ForeColor = Color.Black
        ToolStripSentLabel.Text = "Device Sync Sucessful!"
        If tmrProgressBarClear.Enabled Then tmrProgressBarClear.Enabled = False
        tmrProgressBarClear.Enabled = True

    End Sub

    Private Sub setClassValuesWithControlValues()

        If IsNothing(dut) Then

            'The dut class is not yet initialized.  Throw an error message and cease any action on the request.

            Using New CenteredMessageBox(Me)
                MessageBox.Show("No DUT class available to read from the harware." + vbNewLine + "Writing will be cancelled",
                                "No DUT Class Available",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End Using

            Exit Sub
        End If

        If Not VALID_ADAPTER_CONNECTED Then

            Using New CenteredMessageBox(Me)
                MessageBox.Show("No USB Interface adapter is present." + vbNewLine + "Writing will be cancelled",
                                "No USB Interface Adapter",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            End Using

            Exit Sub
        End If

        ' Writing only reads the controls, so the flag stays False for the whole pass.
        ' GAIN_LUT_COMMAND_EXECUTED is also reset to False before any property is written.
        SETTING_DEFAULT_VALUES = False
        GAIN_LUT_COMMAND_EXECUTED = False
        Dim totalCount As Integer
        Dim testNeeded As Boolean = False
        OpenBoard(testNeeded)
        tmrAutoClose.Enabled = False 'disables auto-disconnect timer

        totalCount = controlDictionaryToField.Keys.Count
        ToolStripProgressBar.Value = 0
        ToolStripProgressBar.Minimum = 0
        ToolStripProgressBar.Step = 1
        ToolStripProgressBar.Maximum = totalCount

        'iterate through the dictionary, and get each corresponding class field value
        For Each ctrlName As String In controlDictionaryToField.Keys

            Me.Invoke(Sub() updateProgressBar())

            'Only supports a single field bound to a control.
            'If more than one field should be bound to a single control, it would need redesigned.
            Dim relatedControl As Control = Me.Controls.Find(ctrlName, True)(0)

            For Each fieldName As String In controlDictionaryToField(ctrlName)

                ' Control state is converted to a 16-bit value first; a control of none of the
                ' listed types writes 0.
                Dim newValue As UInt16 = 0
                Select Case relatedControl.GetType

                    Case TRACKBAR_TYPE
                        ' The trackbar Value is narrowed implicitly to UInt16, which throws
                        ' OverflowException if it is negative or above 65535.
                        newValue = CType(relatedControl, idtGTRackBar).Value

                    Case NUMERIC_UPDOWN_TYPE
                        ' Convert.ToUInt16 rounds a decimal to the nearest integer, with halves
                        ' going to the even one, so 2.5 becomes 2 and 3.5 becomes 4. Values
                        ' outside 0..65535 throw.
                        newValue = Convert.ToUInt16(CType(relatedControl, NumericUpDown).Value)

                    Case CHECKBOX_TYPE
                        ' A checked box gives 1 and an unchecked box 0 from Convert.ToUInt32, and
                        ' either fits into newValue without loss.
                        newValue = Convert.ToUInt32(CType(relatedControl, CheckBox).Checked)

                    Case INVERTED_CHECKBOX_TYPE
                        newValue = Convert.ToUInt32(CType(relatedControl, InvertedCheckbox).Checked)

                    Case CHECKBOX_LABEL_TYPE
                        newValue = Convert.ToUInt32(CType(relatedControl, checkBoxWithLabel).Checked)

                End Select

                ' Same lookup as the readback. The log entry is written before SetValue, so a
                ' failed write appears in the log as an attempted WRITE followed by the error
                ' line.
                Dim prop As PropertyInfo = DUT_TYPE.GetProperty(fieldName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

                Try
                    logBitFieldObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), fieldName, newValue)

                    ' Setting the property runs its setter on dut with the UInt16 value.
                    prop.SetValue(dut, newValue)
                Catch ex As Exception

                    ' The message shown comes from the inner exception when reflection wrapped
                    ' one. MessageBox.Show is modal, so resetFtdiBoardSyncGui runs only after the
                    ' user dismisses the box.
                    If Not IsNothing(ex.InnerException) Then
                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.InnerException.Message))

                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing hardware" + vbNewLine + ex.InnerException.Message)
                            resetFtdiBoardSyncGui()
                        End Using

                    Else
                        logBitFieldObj.AddAddressedLogEntry(Convert.ToInt32(cbChipAddress.Items(cbChipAddress.SelectedIndex)), logBitFieldObj.RemoveTextUpToColon(ex.Message))

                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Exception in writing hardware" + vbNewLine + ex.Message)
                            resetFtdiBoardSyncGui()
                        End Using

                    End If

                    ' Exit For leaves only the current control's field list. The outer loop
                    ' continues with the next control, and the method still finishes with the
                    ' success text below.
                    Exit For

                End Try

            Next 'Next field in dictionary entry

        Next 'Next control to update
        tmrAutoClose.Enabled = True 're-enables auto-disconnect timer

        ToolStripProgressBar.Value = totalCount
        ToolStripSentLabel.ForeColor = Color.Black
        ToolStripSentLabel.Text = "Device Values Set Successfully!"
        If tmrProgressBarClear.Enabled Then tmrProgressBarClear.Enabled = False
        tmrProgressBarClear.Enabled = True

    End Sub
    ''' <summary>
    ''' Moves the bar forward by one: it sets the value one step past the target and then back,
    ''' which is a widely used way to make the Windows progress bar show the new position at once
    ''' instead of animating toward it. Maximum is raised first when val+2 would exceed it; for
    ''' example, val 9 with Maximum 10 makes Maximum 11, then Value 11, then 10.
    ''' </summary>
    Public Sub updateProgressBar()
        Dim val As Integer = ToolStripProgressBar.Value
        If (val + 2 > ToolStripProgressBar.Maximum) Then
            ToolStripProgressBar.Maximum = val + 2
        End If
        ToolStripProgressBar.Value = val + 2
        ToolStripProgressBar.Value = val + 1
    End Sub

    ''' <summary>
    ''' Invalidate only marks the connection status label for repainting; the paint itself happens
    ''' later through the message loop.
    ''' </summary>
    Public Sub updateTaskBar()
        toolStrLblConnectionStatus.Invalidate()
    End Sub

#End Region

#Region "Interface events"

    ''' <summary>
    ''' The address is pushed to dut on every change, before any jumper prompt, but only when dut
    ''' exists and an item is selected. The item must convert to a Byte.
    ''' </summary>
    Private Sub cbChipAddress_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbChipAddress.SelectedIndexChanged

        'Always update the dut address.
        If Not IsNothing(dut) Then
            If cbChipAddress.SelectedIndex > -1 Then
                dut.chipAddress = Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex))

                ' The prompt appears only when showAddressChangeDialog is True; the address is
                ' already applied either way.
                If Me.showAddressChangeDialog Then
                    ' Ask to change the EVM jumpers for this value.
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("Please configure the Evaluation Board chip address jumpers to match the selected value.",
                                        "Evaluation Board Jumper Update Required",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Asterisk)
                    End Using
                End If
            End If
        End If

    End Sub

    Private Sub cbChipWriteMHz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbChipWriteMHz.SelectedIndexChanged
        If Not IsNothing(dut) Then
            If cbChipWriteMHz.SelectedIndex > -1 Then
                ' The item's text is parsed as a double MHz value using the current culture's
                ' number format.
                dut.WriteFrequencyMHz = Convert.ToDouble(cbChipWriteMHz.Items(cbChipWriteMHz.SelectedIndex).ToString)
                If cbChipWriteMHz.SelectedIndex > -1 Then
                    ' The read speed follows the write speed by index, clamped to the last read
                    ' entry. With 5 write entries and 3 read entries, picking write index 4
                    ' selects read index 2. A changed read index runs
                    ' cbChipReadMHz_SelectedIndexChanged, which sets dut.ReadFrequencyMHz.
                    If cbChipWriteMHz.SelectedIndex > cbChipReadMHz.Items.Count - 1 Then
                        cbChipReadMHz.SelectedIndex = cbChipReadMHz.Items.Count - 1
                    Else
                        cbChipReadMHz.SelectedIndex = cbChipWriteMHz.SelectedIndex
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub cbChipReadMHz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbChipReadMHz.SelectedIndexChanged
        If Not IsNothing(dut) Then
            If cbChipWriteMHz.SelectedIndex > -1 Then
                ' The read speed is parsed from the selected read item's text in the same way as
                ' the write speed.
                dut.ReadFrequencyMHz = Convert.ToDouble(cbChipReadMHz.Items(cbChipReadMHz.SelectedIndex).ToString)
            End If
        End If
    End Sub

    Private Sub cbChipDeviceType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbChipDeviceType.SelectedIndexChanged

        If Not IsNothing(dut) Then
            If cbChipDeviceType.SelectedIndex > -1 Then

                ' If the detect notification timer is running, it is stopped and the auto-detect
                ' button is returned to the system Control colour.
                If tmrDetectNotification.Enabled = True Then
                    tmrDetectNotification.Enabled = False
                    btnAutoDetectDevice.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)
                End If

                ' A failure getting the description is ignored, so the text box keeps its previous
                ' contents and the device is still set below.
                Try
                    rtbDeviceInfo.Text = dut.getDeviceInfo(cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString)
                Catch ex As Exception
                End Try

                Try
                    Dim cleanedString As String = cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString()

                    ' Text from the first "(" onward is dropped before SetDevice. For example,
                    ' "F5728L6 (B)" becomes "F5728L6 " with the trailing space kept.
                    If cleanedString.Contains("(") Then
                        cleanedString = cleanedString.Substring(0, cleanedString.IndexOf("("))
                    End If

                    ' Any SetDevice failure is reported in a message box and the handler carries
                    ' on, still switching to the block diagram tab.
                    dut.SetDevice(cleanedString)
                Catch ex As Exception
                    Using New CenteredMessageBox(Me)
                        MessageBox.Show("There was an exception setting the device type in the GUI." + vbCr + ex.Message,
                                        "Error setting the device type USB Interface Board Clock Programming Error",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Error)
                    End Using

                End Try

                ' DoEvents then lets the tab switch repaint before the gain table and programming
                ' steps below run.
                tabMainForm.SelectedTab = tabPageBlockDiagram

                System.Windows.Forms.Application.DoEvents()

            End If
        End If

        ' This block sits outside the dut check and runs whenever startup has finished. It reads
        ' the selected item directly, so it needs SelectedIndex of at least 0.
        If GUI_STARTING_UP = False Then

            Dim deviceString As String = Nothing
            ' The checks run in order and the first substring found wins, so an item containing
            ' several of these texts gets the earliest one's table. Anything unmatched falls to
            ' the final Else.
            If cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString.Contains("F5728ZH") Then
                deviceString = defaultF5728ZHGainLutName

            ElseIf cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString.Contains("F5728H8") Then
                deviceString = defaultF5728ZIGainLutName

            ElseIf cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString.Contains("F5728H6") Then
                deviceString = defaultF5728ZJGainLutName

            ElseIf cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString.Contains("F5728L8") Then
                deviceString = defaultF5728ZKGainLutName

            ElseIf cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString.Contains("F5728L6") Then
                deviceString = defaultF5728ZLGainLutName

            Else
                deviceString = defaultF5728ZIGainLutName

            End If

            ' defaultGainLutPath becomes the chosen file inside defaultLutPath, and
            ' gainLutOpenPath is reset to that folder itself.
            defaultGainLutPath = Path.Combine(defaultLutPath, deviceString)
            gainLutOpenPath = defaultLutPath

            Try
                ' The constructor receives the full path and this form. If it throws for any
                ' reason, the user is told the file is needed and the application is asked to
                ' exit.
                gainLut = New f57xx_GainLut(defaultGainLutPath, Me)
            Catch ex As Exception

                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Unable to load the default gain lookup table file for the device selected." + vbNewLine + defaultGainLutPath _
                                    + "Please make sure the file is present.  Please restore the file or reinstall the software." + vbNewLine _
                                    + "The application will now exit.")
                End Using
                ' Application.Exit asks all forms to close and then returns, so Exit Sub is still
                ' needed to stop this handler before it asks about programming.
                Application.Exit()
                Exit Sub
            End Try

            Dim defaultProgrammingResult As DialogResult

            Using New CenteredMessageBox(Me)
                Dim selectedDevice As String = cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString
                defaultProgrammingResult = MessageBox.Show(String.Format("Do you want to program the {0} device with the recommended default values?", selectedDevice),
                                                           "Program default values",
                                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End Using

            ' The two answers take different routes. No reads dut's properties back into the
            ' controls without programming defaults. Yes runs programDeviceDefaults and then
            ' copies dut's class values into the controls.
            If defaultProgrammingResult = Windows.Forms.DialogResult.No Then

                'Response is NO, just reset the cleared DUT values with default clock values,
                'and update the screen controls.
                'Application is already refreshing the DUT values upon selecting the device.
                'Result: Just read the device with the current values as the field values are empty by default.
                Dim testNeeded As Boolean = False
                ' Only this branch calls OpenBoard here. The readback that follows refuses to run,
                ' with its own error box, when dut is missing or no adapter is flagged as
                ' connected, yet the reset message below still appears.
                OpenBoard(testNeeded)

                setControlsWithDeviceValues()

                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Reset complete.",
                                    "Done!",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)

                End Using

            ElseIf defaultProgrammingResult = Windows.Forms.DialogResult.Yes Then

                'Set the default class variable values, and then update the screen controls to reflect the default DLL variable settings.
                'Response is YES, then need to program the DUT with default values.
                'This includes programming the PSV from defaults.
                programDeviceDefaults()
                ' setControlsWithClassValues takes values through getClassVariableValue rather
                ' than property getters, and it checks neither dut nor the adapter first.
                setControlsWithClassValues()

                Using New CenteredMessageBox(Me)
                    MessageBox.Show("Programming complete.",
                                    "Done!",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)

                End Using

            End If
        End If

    End Sub

#End Region

End Class
