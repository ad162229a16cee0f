' Drives the register read/write tab and the hidden keyboard shortcuts of the main form.
' Ctrl+Shift+Alt+B moves the advanced register tab from a hidden tab control into the main one,
' and Ctrl+Shift+Alt+U reveals the SPI delay controls, whose handlers push their values to dut. A
' register name picked in the combo box is turned into an address through a dut property, and the
' read and write buttons call OpenBoard before each access to dut. Every access is logged with the
' selected chip address. Changing the adapter closes any open dut and sets needsSpiConfiguration.
Imports F57XX_DLL
Imports System.Math
Imports System.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Data Validation Functions"

    ''' <summary>
    ''' Blanks both temperature ADC readouts so values from the previous averaging choice are not
    ''' left on screen.
    ''' </summary>
    Private Sub rbAdvTempAvgMean_CheckedChanged(sender As Object, e As EventArgs) Handles rbAdvTempAvgMean.CheckedChanged
        tbBasicAdcDigValTemp.Text = ""
        tbBasicAdcValueTemp.Text = ""
    End Sub

    ''' <summary>
    ''' Same clearing as the other averaging option, so switching either way leaves empty readouts.
    ''' </summary>
    Private Sub rbAdvTempAvgAvg_CheckedChanged(sender As Object, e As EventArgs) Handles rbAdvTempAvgAvg.CheckedChanged
        tbBasicAdcDigValTemp.Text = ""
        tbBasicAdcValueTemp.Text = ""
    End Sub

#End Region

#Region "Hidden Advance Register Reading Code"
#End Region

#Region "Form Functions"

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control AndAlso e.Shift AndAlso e.Alt AndAlso e.KeyCode = Keys.B Then
            ' Only acts while the tab is absent from the main control, so pressing the shortcut
            ' again does nothing.
            If tabMainForm.TabPages.Contains(tabAdvRegRw) = False Then
                ' The page is taken out of the hidden control first so it belongs to just one tab
                ' collection when added below.
                hiddenTabControl.TabPages.Remove(tabAdvRegRw)
                hiddenTabControl.Refresh()
                Application.DoEvents()
                ' next line adds tab to tabCollection of tabMainForm

                tabMainForm.TabPages.Add(tabAdvRegRw)
                Application.DoEvents()
                If tabMainForm.TabPages.Contains(tabAdvRegRw) Then
                    ' Item looks the page up by its Name key, which must match "tabAdvRegRw" for
                    ' this lookup to find it.
                    tabMainForm.TabPages.Item("tabAdvRegRw").Show()
                End If
            End If
        ElseIf e.Control AndAlso e.Shift AndAlso e.Alt AndAlso e.KeyCode = Keys.U Then
            ' There is no shortcut here that hides these controls again.
            chkEnableDelay.Visible = True
            nudSpiDelay.Visible = True
        End If
    End Sub

#End Region

#Region "delay changes"
    ''' <summary>
    ''' enable Delay
    ''' adds delay between bits on chip to give chip  time to set input
    ''' may be needed on slower boards improves error rates
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub chkEnableDelay_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnableDelay.CheckedChanged
        ' Without a dut object the change is only kept in the checkbox and is not sent until it
        ' changes again.
        If Not IsNothing(dut) Then
            dut.EnableSpiDelay = chkEnableDelay.Checked
        End If
    End Sub

    Private Sub nudSpiDelay_ValueChanged(sender As Object, e As EventArgs) Handles nudSpiDelay.ValueChanged
        If Not IsNothing(dut) Then
            ' The NumericUpDown decimal value is converted implicitly to the type of SpiDelayMs.
            dut.SpiDelayMs = nudSpiDelay.Value
        End If
    End Sub

#End Region

    Private Sub cbRegisterNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbRegisterNames.SelectedIndexChanged
        ' The property name is built from the shown item, so selecting "CONFIG" looks up
        ' "REG_CONFIG_ADDR".
        Dim regName As String = "REG_" & cbRegisterNames.Items(cbRegisterNames.SelectedIndex).ToString & "_ADDR"
        ' The address comes back from dut and is held as a UShort before it is shown in
        ' nudRegAddr.
        Dim addressValue As UShort = dut.getPropertyValue(regName)
        nudRegAddr.Value = addressValue
    End Sub

    Private Sub btnReadRegister_Click(sender As Object, e As EventArgs) Handles btnReadRegister.Click
        Dim regValueToRead As UInt32
        OpenBoard(False)
        ' The address comes from nudRegAddr, whether it was typed in or filled from the name combo
        ' box.
        regValueToRead = dut.readRegister(CUInt(nudRegAddr.Value), True)
        nudRegValue.Value = regValueToRead

        ' The log shows the register name when one is selected, otherwise the numeric address.
        If cbRegisterNames.SelectedIndex > -1 Then
            logDegugRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, cbChipAddress.Items(cbChipAddress.SelectedIndex).ToString, cbRegisterNames.Items(cbRegisterNames.SelectedIndex).ToString, regValueToRead)
        Else
            logDegugRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, cbChipAddress.Items(cbChipAddress.SelectedIndex).ToString, nudRegAddr.Value, regValueToRead)
        End If
    End Sub

    Private Sub btnWriteRegister_Click(sender As Object, e As EventArgs) Handles btnWriteRegister.Click
        ' Address and value are read from the controls before the board is opened.
        Dim regAddrToWrite As UInt32 = nudRegAddr.Value
        Dim regValueToWrite As UInt32 = nudRegValue.Value
        OpenBoard(False)
        dut.writeRegister(regAddrToWrite, regValueToWrite)

        If cbRegisterNames.SelectedIndex > -1 Then
            logDegugRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, cbChipAddress.Items(cbChipAddress.SelectedIndex).ToString, cbRegisterNames.Items(cbRegisterNames.SelectedIndex).ToString, regValueToWrite)
        Else
            logDegugRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.WRITE, cbChipAddress.Items(cbChipAddress.SelectedIndex).ToString, regAddrToWrite, regValueToWrite)
        End If

    End Sub

    Private Sub btnClearDebugRegLog_Click(sender As Object, e As EventArgs) Handles btnClearDebugRegLog.Click
        txtRegisterRdWrLog.Clear()
    End Sub

    Private Sub btnReadAllRawRegisters_Click(sender As Object, e As EventArgs) Handles btnReadAllRawRegisters.Click

        Dim allAddressNames As List(Of String)
        Dim regAddrToRead As UShort
        Dim regValueToRead As UInteger

        OpenBoard(False)
        ' Each property name is resolved to its address and read in list order, giving one log
        ' entry per register.
        allAddressNames = dut.RegPropertyNames

        regAddrToRead = 0
        regValueToRead = 0
        For Each propName As String In allAddressNames
            regAddrToRead = dut.getPropertyValue(propName)
            regValueToRead = dut.readRegister(regAddrToRead, True)
            logDegugRegisterObj.AddAddressedLogEntry(logWindow.readWriteEnum.READ, cbChipAddress.Items(cbChipAddress.SelectedIndex).ToString, propName, regValueToRead)
        Next
    End Sub

    Private Sub cbAdapterSerialNumbers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbAdapterSerialNumbers.SelectedIndexChanged
        If IsNothing(dut) = False Then
            If dut.IsOpen = True Then
                dut.close()
            End If
        End If
        ' Set after closing so that SPI configuration is done again for the newly chosen adapter.
        needsSpiConfiguration = True
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
