' Links the form's controls to named register fields on the f57xx device and manages the USB
' adapter connection and several form timers. defineDutControlToFieldNames fills two name-keyed
' tables and attaches one shared handler to the group "All on/All off" buttons. buttonOnOff_Click
' later resolves those names to live controls and flips their check state. Form1_Shown sets
' GUI_DISPLAYED, which both buttonOnOff_Click and the normal path of OpenBoard require before
' doing anything. OpenBoard opens the two FTDI channels on demand and rearms tmrAutoClose, whose
' tick closes the board again. resetFtdiBoardSyncGui rebuilds the device object after a hardware
' error and sends it back through OpenBoard and the defaults.
Imports System.Net.Sockets
Imports System.Xml.Serialization
Imports System.IO
Imports System.Drawing
Imports System.Runtime.CompilerServices
Imports System.Diagnostics
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports Microsoft.VisualBasic

Imports F57XX_DLL
Imports F57XX_DLL.FTD2XX
Imports F57XX_DLL.IDTftdi
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills controlDictionaryToField with control Name to register field names (one field per
    ''' control here) and controlDictionaryAllOnOffButtons with button Name to the controls that
    ''' button drives. Keys are plain strings matched against control names at run time, so renaming
    ''' a control in the designer needs the same change here. Each call adds another Click handler
    ''' to every group button, so running it twice would make one click run buttonOnOff_Click twice.
    ''' </summary>
    Private Sub defineDutControlToFieldNames()
        controlDictionaryToField("chkStandbyPin") = New List(Of String) From {"STANDBY_GPIO"}
        controlDictionaryToField("chkTrxPin") = New List(Of String) From {"TRX_GPIO"}

        ' The "On" and "Off" lists of each group are identical; buttonOnOff_Click takes the
        ' direction from the button's name, not from the list. Every control listed for a group
        ' button also has its own field entry further down.
        controlDictionaryAllOnOffButtons("btnTxWarmupAllOn") = New List(Of String) From {"chkTxBiasLoDacWarmupEn", "chkTxLoDriverWarmupEn", "chkTxMixerWarmupEn", "chkTxVgaWarmupEn", "chkTxDriverWarmupEn",
                                                                                              "chkTxPaWarmupEn"}
        AddHandler btnTxWarmupAllOn.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnTxWarmupAllOff") = New List(Of String) From {"chkTxBiasLoDacWarmupEn", "chkTxLoDriverWarmupEn", "chkTxMixerWarmupEn", "chkTxVgaWarmupEn", "chkTxDriverWarmupEn",
                                                                                               "chkTxPaWarmupEn"}
        AddHandler btnTxWarmupAllOff.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnTxEnableAllOn") = New List(Of String) From {"chkTxBiasLoDacEn", "chkTxLoDriverEn", "chkTxMixerEn", "chkTxVgaEn", "chkTxDriverEn",
                                                                                              "chkTxPaEn"}
        AddHandler btnTxEnableAllOn.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnTxEnableAllOff") = New List(Of String) From {"chkTxBiasLoDacEn", "chkTxLoDriverEn", "chkTxMixerEn", "chkTxVgaEn", "chkTxDriverEn",
                                                                                               "chkTxPaEn"}
        AddHandler btnTxEnableAllOff.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnRxWarmupAllOn") = New List(Of String) From {"chkRxBiasLoDacWarmupEn", "chkRxLoDriverWarmupEn", "chkRxMixerWarmupEn", "chkRxVgaWarmupEn", "chkRxLna1WarmupEn",
                                                                                              "chkRxLna2WarmupEn"}
        AddHandler btnRxWarmupAllOn.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnRxWarmupAllOff") = New List(Of String) From {"chkRxBiasLoDacWarmupEn", "chkRxLoDriverWarmupEn", "chkRxMixerWarmupEn", "chkRxVgaWarmupEn", "chkRxLna1WarmupEn",
                                                                                               "chkRxLna2WarmupEn"}
        AddHandler btnRxWarmupAllOff.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnRxEnableAllOn") = New List(Of String) From {"chkRxBiasLoDacEn", "chkRxLoDriverEn", "chkRxMixerEn", "chkRxVgaEn", "chkRxLna1En",
                                                                                              "chkRxLna2En"}
        AddHandler btnRxEnableAllOn.Click, AddressOf buttonOnOff_Click

        controlDictionaryAllOnOffButtons("btnRxEnableAllOff") = New List(Of String) From {"chkRxBiasLoDacEn", "chkRxLoDriverEn", "chkRxMixerEn", "chkRxVgaEn", "chkRxLna1En",
                                                                                               "chkRxLna2En"}
        AddHandler btnRxEnableAllOff.Click, AddressOf buttonOnOff_Click


        ' From here each entry ties one control to the single register field it writes; the
        ' control prefix (chk, nud, trk, nux) tells which kind of control supplies the value.
        controlDictionaryToField("chkBasicMasterBiasEn") = New List(Of String) From {"BIAS_EN"}
        controlDictionaryToField("chkMbBgSelect") = New List(Of String) From {"VBG_SEL"}
        controlDictionaryToField("nudMbPtAdj") = New List(Of String) From {"PTADJ"}
        controlDictionaryToField("chkMbRSelect") = New List(Of String) From {"PTAT_STATE"}

        controlDictionaryToField("chkTxEn") = New List(Of String) From {"TX_EN"}
        controlDictionaryToField("chkRxEn") = New List(Of String) From {"RX_EN"}
        controlDictionaryToField("chkLoEn") = New List(Of String) From {"LO_EN"}
        controlDictionaryToField("chkTxLoMultSel") = New List(Of String) From {"TXLO_SEL"}
        controlDictionaryToField("chkRxLoMultSel") = New List(Of String) From {"RXLO_SEL"}

        controlDictionaryToField("chkTxBiasLoDacWarmupEn") = New List(Of String) From {"TX_BIAS_WU_EN"}
        controlDictionaryToField("chkTxLoDriverWarmupEn") = New List(Of String) From {"TX_LODRV_WU_EN"}
        controlDictionaryToField("chkTxMixerWarmupEn") = New List(Of String) From {"TX_MXR_WU_EN"}
        controlDictionaryToField("chkTxVgaWarmupEn") = New List(Of String) From {"TXVGA_WU_EN"}
        controlDictionaryToField("chkTxDriverWarmupEn") = New List(Of String) From {"TX_DRV_WU_EN"}
        controlDictionaryToField("chkTxPaWarmupEn") = New List(Of String) From {"TX_PA_WU_EN"}

        controlDictionaryToField("chkTxBiasLoDacEn") = New List(Of String) From {"TX_BIAS_EN"}
        controlDictionaryToField("chkTxLoDriverEn") = New List(Of String) From {"TX_LODRV_EN"}
        controlDictionaryToField("chkTxMixerEn") = New List(Of String) From {"TX_MXR_EN"}
        controlDictionaryToField("chkTxVgaEn") = New List(Of String) From {"TXVGA_EN"}
        controlDictionaryToField("chkTxDriverEn") = New List(Of String) From {"TX_DRV_EN"}
        controlDictionaryToField("chkTxPaEn") = New List(Of String) From {"TX_PA_EN"}

        'VGA 1 and 2
        controlDictionaryToField("trkTxVga1Gain") = New List(Of String) From {"TXVGA1_CTRL"}
        controlDictionaryToField("chkTxVga1AuxEn") = New List(Of String) From {"TXVGA1_AUX"}
        controlDictionaryToField("trkTxVga2Gain") = New List(Of String) From {"TXVGA2_CTRL"}
        controlDictionaryToField("chkTxVga2AuxEn") = New List(Of String) From {"TXVGA2_AUX"}

        ' Tx RF VGA atten
        controlDictionaryToField("chkTx0p25dBAtten") = New List(Of String) From {"TXVGA_SW_0P25"}
        controlDictionaryToField("chkTx3p5dBAtten") = New List(Of String) From {"TXVGA_SW_3P5"}
        controlDictionaryToField("trkTxRfAtten") = New List(Of String) From {"TX_RFVGA_CTRL"}


        controlDictionaryToField("trkTxVga1Bias") = New List(Of String) From {"TXVGA1_BIAS"}
        controlDictionaryToField("trkTxVga2Bias") = New List(Of String) From {"TXVGA2_BIAS"}
        controlDictionaryToField("nudTxChanBias") = New List(Of String) From {"TX_CH_BIAS"}

        ' Tx LO
        controlDictionaryToField("chkTxLoBgPtSel") = New List(Of String) From {"TXLO_BG_PT"}
        controlDictionaryToField("nudTxLoX2DoublerBias") = New List(Of String) From {"TXLO_BIAS_2X"}
        controlDictionaryToField("nudTxLoX4DoublerBias") = New List(Of String) From {"TXLO_BIAS_4X"}
        controlDictionaryToField("nudTxLoBufferBias") = New List(Of String) From {"TXLO_BIAS_BUF"}
        controlDictionaryToField("nudTxLoBuffer10GBias") = New List(Of String) From {"TXLO_BIAS_BUF_10G"}
        controlDictionaryToField("nudTxLoDriverBias") = New List(Of String) From {"TX_LODRV_BIAS"}
        controlDictionaryToField("nudTxLoDriverTailBiasI") = New List(Of String) From {"TX_LODRV_TAIL_IBIAS"}
        controlDictionaryToField("nudTxLoDriverTailBiasQ") = New List(Of String) From {"TX_LODRV_TAIL_QBIAS"}
        controlDictionaryToField("nudTxMixerBias") = New List(Of String) From {"TX_MXR_BIAS"}
        controlDictionaryToField("nudTxVgaBias") = New List(Of String) From {"TXVGA_BIAS"}
        controlDictionaryToField("nudTxRfVgaBias") = New List(Of String) From {"TX_RFVGA_BIAS"}
        controlDictionaryToField("nudTxRfVgaRDamp") = New List(Of String) From {"TX_RFVGA_RDAMP"}

        ' Tx PA
        controlDictionaryToField("chkTxDriverBgPtSelect") = New List(Of String) From {"TX_DRV_BG_PT"}
        controlDictionaryToField("nudTxPaDriverCascBias") = New List(Of String) From {"TX_DRV_CASC_BIAS"}
        controlDictionaryToField("nudTxDriverBias") = New List(Of String) From {"TX_DRV_BIAS"}
        controlDictionaryToField("chkTxPaBgPtSelect") = New List(Of String) From {"TX_PA_BG_PT"}
        controlDictionaryToField("nudTxPaCascBias") = New List(Of String) From {"TX_PA_CASC_BIAS"}
        controlDictionaryToField("nudTxPaBiasRes") = New List(Of String) From {"TX_PA_BIAS_R"}
        controlDictionaryToField("nudRfPaBias") = New List(Of String) From {"TX_PA_BIAS"}

        ' Tx Switch
        controlDictionaryToField("nudTxSwitchBias") = New List(Of String) From {"TX_SW_BIAS"}

        ' Analog Tx controls.
        controlDictionaryToField("nudTxPpfI") = New List(Of String) From {"TX_PPF_I"}
        controlDictionaryToField("nudTxPpfQ") = New List(Of String) From {"TX_PPF_Q"}
        controlDictionaryToField("chkTxLoVcmCmnSelect") = New List(Of String) From {"TX_LO_VCM_CMN"}
        controlDictionaryToField("nudTxLoVcmI") = New List(Of String) From {"TX_LO_VCM_I"}
        controlDictionaryToField("nudTxLoVcmQ") = New List(Of String) From {"TX_LO_VCM_Q"}
        controlDictionaryToField("nudTxLoCtuneBuffer") = New List(Of String) From {"TXLO_CT_BUF"}
        controlDictionaryToField("nudTxLoCTune2xDoubler") = New List(Of String) From {"TXLO_CT_2X"}
        controlDictionaryToField("nudTxLoCTune4xDoubler") = New List(Of String) From {"TXLO_CT_4X"}
        controlDictionaryToField("nudTxLoCTuneDriver") = New List(Of String) From {"TX_LODRV_CTUNE"}
        controlDictionaryToField("nudTxMixerTailBiasI") = New List(Of String) From {"TX_MXR_TAIL_IBIAS"}
        controlDictionaryToField("nudTxMixerTailBiasQ") = New List(Of String) From {"TX_MXR_TAIL_QBIAS"}
        controlDictionaryToField("nudTxMixerDiffBiasI") = New List(Of String) From {"TX_MXR_DIFF_IBIAS"}
        controlDictionaryToField("nudTxMixerDiffBiasQ") = New List(Of String) From {"TX_MXR_DIFF_QBIAS"}
        controlDictionaryToField("nudTxDriverInputMatch") = New List(Of String) From {"TX_DRV_IN_MATCH"}
        controlDictionaryToField("nudTxDriverInterMatch") = New List(Of String) From {"TX_DRV_INTER_MATCH"}
        controlDictionaryToField("nudTxPaCascCap") = New List(Of String) From {"TX_PA_CASC_CAP"}
        controlDictionaryToField("nudTxPaOutputMatch") = New List(Of String) From {"TX_PA_OUT_MATCH"}


        ' Rx Warmup
        controlDictionaryToField("chkRxBiasLoDacWarmupEn") = New List(Of String) From {"RX_BIAS_WU_EN"}
        controlDictionaryToField("chkRxLoDriverWarmupEn") = New List(Of String) From {"RX_LODRV_WU_EN"}
        controlDictionaryToField("chkRxMixerWarmupEn") = New List(Of String) From {"RX_MXR_WU_EN"}
        controlDictionaryToField("chkRxVgaWarmupEn") = New List(Of String) From {"RXVGA_WU_EN"} 'Remove the RXVGA1_WU_EN and RXVGA2_WU_EN added variables because they are no longer physically connected to WU_EN.
        controlDictionaryToField("chkRxLna1WarmupEn") = New List(Of String) From {"RX_LNA1_WU_EN"}
        controlDictionaryToField("chkRxLna2WarmupEn") = New List(Of String) From {"RX_LNA2_WU_EN"}


        controlDictionaryToField("chkRxBiasLoDacEn") = New List(Of String) From {"RX_BIAS_EN"}
        controlDictionaryToField("chkRxLoDriverEn") = New List(Of String) From {"RX_LODRV_EN"}
        controlDictionaryToField("chkRxMixerEn") = New List(Of String) From {"RX_MXR_EN"}
        controlDictionaryToField("chkRxVgaEn") = New List(Of String) From {"RXVGA_EN"}
        controlDictionaryToField("chkRxLna1En") = New List(Of String) From {"RX_LNA1_EN"}
        controlDictionaryToField("chkRxLna2En") = New List(Of String) From {"RX_LNA2_EN"}

        '' Rx LNA and VGA
        controlDictionaryToField("chkRxLna1GainCtrl") = New List(Of String) From {"RX_LNA1_CTRL"}
        controlDictionaryToField("trkRxLna2GainCtrl") = New List(Of String) From {"RX_LNA2_CTRL"}
        controlDictionaryToField("trkRxVga1GainCtrl") = New List(Of String) From {"RXVGA1_CTRL"}
        controlDictionaryToField("chkRxVga1AuxEn") = New List(Of String) From {"RXVGA1_AUX"}
        controlDictionaryToField("chkRxVga2AuxEn") = New List(Of String) From {"RXVGA2_AUX"}
        controlDictionaryToField("trkRxVga2GainCtrl") = New List(Of String) From {"RXVGA2_CTRL"}

        ' Rx RF VGA atten
        controlDictionaryToField("chkRx0p25dBAtten") = New List(Of String) From {"RXVGA_SW_0P25"}
        controlDictionaryToField("chkRx3p5dBAtten") = New List(Of String) From {"RXVGA_SW_3P5"}

        controlDictionaryToField("trkRxVga1Bias") = New List(Of String) From {"RXVGA1_BIAS"}
        controlDictionaryToField("trkRxVga2Bias") = New List(Of String) From {"RXVGA2_BIAS"}
        controlDictionaryToField("nudRxChanBias") = New List(Of String) From {"RX_CH_BIAS"}


        ' Rx LO
        controlDictionaryToField("chkRxLoBgPtSelect") = New List(Of String) From {"RXLO_BG_PT"}
        controlDictionaryToField("nudRxLoX2DoublerBias") = New List(Of String) From {"RXLO_BIAS_2X"}
        controlDictionaryToField("nudRxLoX4DoublerBias") = New List(Of String) From {"RXLO_BIAS_4X"}
        controlDictionaryToField("nudRxLoBufferBias") = New List(Of String) From {"RXLO_BIAS_BUF"}
        controlDictionaryToField("nudRxLoBuffer10GBias") = New List(Of String) From {"RXLO_BIAS_BUF_10G"}
        controlDictionaryToField("nudRxLoDriverTailBiasI") = New List(Of String) From {"RX_LODRV_TAIL_IBIAS"}
        controlDictionaryToField("nudRxLoDriverTailBiasQ") = New List(Of String) From {"RX_LODRV_TAIL_QBIAS"}
        controlDictionaryToField("nudRxMixerBias") = New List(Of String) From {"RX_MXR_BIAS"}
        controlDictionaryToField("nudRxVga0Bias") = New List(Of String) From {"RXVGA0_BIAS"}
        controlDictionaryToField("nudRxVgaBias") = New List(Of String) From {"RXVGA_BIAS"}

        '' Rx LNA
        controlDictionaryToField("nudRxLna1CascBias") = New List(Of String) From {"RX_LNA1_CASC_BIAS"}
        controlDictionaryToField("nuxRxLna1Bias") = New List(Of String) From {"RX_LNA1_BIAS"}
        controlDictionaryToField("nudRxLna2CascBias") = New List(Of String) From {"RX_LNA2_CASC_BIAS"}
        controlDictionaryToField("nuxRxLna2Bias") = New List(Of String) From {"RX_LNA2_BIAS"}

        '' Rx SW
        controlDictionaryToField("nuxRxSwitchBias") = New List(Of String) From {"RX_SW_BIAS"}

        ' Analog Rx controls.
        controlDictionaryToField("nudRxPpfI") = New List(Of String) From {"RX_PPF_I"}
        controlDictionaryToField("nudRxPpfQ") = New List(Of String) From {"RX_PPF_Q"}
        controlDictionaryToField("nudRxLoRdacICtrl") = New List(Of String) From {"RX_LO_RDAC_ICTRL"}
        controlDictionaryToField("chkRxLoVcmCmnSelect") = New List(Of String) From {"RX_LO_VCM_CMN"}
        controlDictionaryToField("nudRxLoVcmI") = New List(Of String) From {"RX_LO_VCM_I"}
        controlDictionaryToField("nudRxLoVcmQ") = New List(Of String) From {"RX_LO_VCM_Q"}
        controlDictionaryToField("nudRxLoCTuneBuffer") = New List(Of String) From {"RXLO_BUF_CT"}
        controlDictionaryToField("nudRxLoCTune2xDoubler") = New List(Of String) From {"RXLO_CT_2X"}
        controlDictionaryToField("nudRxLoCTune4xDoubler") = New List(Of String) From {"RXLO_CT_4X"}
        controlDictionaryToField("nudRxLoCTuneDriver") = New List(Of String) From {"RX_LODRV_CTUNE"}
        controlDictionaryToField("nudRxMixerRtuneI") = New List(Of String) From {"RX_MIX_RTUNE_I"}
        controlDictionaryToField("nudRxMixerRtuneQ") = New List(Of String) From {"RX_MIX_RTUNE_Q"}
        controlDictionaryToField("trkRxMixerDiffBiasI") = New List(Of String) From {"RX_MXR_DIFF_IBIAS"}
        controlDictionaryToField("trkRxMixerDiffBiasQ") = New List(Of String) From {"RX_MXR_DIFF_QBIAS"}
        controlDictionaryToField("nudRxLna1RTune") = New List(Of String) From {"RX_LNA1_RTUNE"}
        controlDictionaryToField("nudRxLna2RTune") = New List(Of String) From {"RX_LNA2_RTUNE"}

    End Sub
    ' Define the on and off specific functions for "All on" and "All off" here based on setup file activation.

    Private Sub buttonOnOff_Click(sender As Object, e As System.EventArgs)
        ' GUI_DISPLAYED only turns True in Form1_Shown, so clicks raised while the form is still
        ' loading do nothing.
        If GUI_DISPLAYED = False Then Exit Sub
        Try
            Dim senderButton As Button = CType(sender, Button)

            Dim turnOn As Boolean = False
            ' Direction comes from the lower-cased button name containing "on". For example,
            ' "btnTxEnableAllOff" becomes "btntxenablealloff", which has no "on", so turnOn stays
            ' False. A new button whose name holds "on" anywhere else, as in "Control", would
            ' count as an "On" button.
            If senderButton.Name.ToLower.Contains("on") Then
                turnOn = True
            End If

            ' One EventArgs instance is reused for every direct call to control_ValueChanged in
            ' the loop.
            Dim args As EventArgs = New EventArgs
            For Each controlName As String In controlDictionaryAllOnOffButtons(senderButton.Name)
                ' Find searches nested containers too. If no control has the listed name, indexing
                ' the empty array throws, and the Catch below then reports a hardware error and
                ' resets the board.
                Dim ctl As Control = Me.Controls.Find(controlName, True)(0)
                ' Select Case compares the exact runtime Type, so a control of any type not listed
                ' here, including a subclass of one, is skipped without error.
                Select Case ctl.GetType()
                    Case INVERTED_CHECKBOX_TYPE
                        ' The target state for an inverted checkbox is the reverse of turnOn: "All
                        ' On" leaves it with Checked False and "All Off" leaves it with Checked
                        ' True.
                        Dim turnchkOff As Boolean = Not turnOn 'When "All Off" is pressed, the chk must be set to unchecked
                        Dim invChk As InvertedCheckbox = CType(ctl, InvertedCheckbox)
                        ' A disabled inverted checkbox is still changed by an "All Off" click but
                        ' is left alone by an "All On" click.
                        If invChk.Enabled OrElse turnchkOff Then
                            If invChk.Checked <> turnchkOff Then
                                invChk.Checked = turnchkOff
                            End If
                            ' While GAIN_LUT_COMMAND_EXECUTED is set, the value is pushed through
                            ' control_ValueChanged even if Checked did not change. The flag is
                            ' cleared only after the whole loop, so this applies to every inverted
                            ' checkbox in the group.
                            If GAIN_LUT_COMMAND_EXECUTED Then
                                control_ValueChanged(invChk, args)
                            End If
                        End If
                    ' Plain and labelled checkboxes get no direct control_ValueChanged call and no
                    ' Enabled test; only their Checked value is set, and only when it differs.
                    Case CHECKBOX_TYPE
                        Dim chk As CheckBox = CType(ctl, CheckBox)
                        If chk.Checked <> turnOn Then
                            chk.Checked = turnOn
                        End If
                    Case CHECKBOX_LABEL_TYPE
                        Dim chkLbl As checkBoxWithLabel = CType(ctl, checkBoxWithLabel)
                        If chkLbl.Checked <> turnOn Then
                            chkLbl.Checked = turnOn
                        End If
                End Select
            Next
        Catch ex As Exception
            ' Any failure in the loop, whether from the device or from a control lookup, ends in a
            ' full reset through resetFtdiBoardSyncGui. The inner exception's message is shown
            ' when there is one.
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
        ' This runs after the Try block, so the gain-table flag is cleared even when the loop
        ' failed partway.
        If GAIN_LUT_COMMAND_EXECUTED Then
            GAIN_LUT_COMMAND_EXECUTED = False
        End If
    End Sub

    ''' <summary>
    ''' Shown fires once, after the form is first displayed. The readback option is copied from the
    ''' menu before GUI_DISPLAYED goes True, and the two timers start last, so their first ticks
    ''' already see the flag set.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Form1_Load left early when the default gain table could not be loaded.
        If gainLut Is Nothing Then Exit Sub
        dut.READBACK_EVERY_WRITE = VerifyEveryWriteToolStripMenuItem.Checked
        GUI_DISPLAYED = True

        tmrDutConnection.Enabled = True
        tmrDetectNotification.Enabled = True
    End Sub


    ''' <summary>
    ''' Tells the user with a blocking message, then drops the current device object and builds a
    ''' new one, so no state from the failed connection is carried over.
    ''' </summary>
    Public Sub resetFtdiBoardSyncGui()
        MessageBox.Show("Due to the previous hardware error, the USB Interface Board must be reinitialized." & vbCrLf &
                        "This will force a hardware reset, program default values and resync the GUI to defaults.",
                        "Hardware Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Try
            ' A close failure is ignored so the reset goes on even when the old connection is
            ' already broken.
            dut.close()
        Catch ex As Exception
        End Try
        dut = New F57XX_DLL.f57xx
        ' The new device keeps the selected chip address and reports to the handlers Form1_Load
        ' wired to the first one, so the logs and the controls go on following it.
        dut.chipAddress = Convert.ToByte(cbChipAddress.Items(cbChipAddress.SelectedIndex))
        AddHandler dut.RegisterWritten, AddressOf dutClass_registerWritten
        AddHandler dut.RegisterRead, AddressOf dutClass_registerRead
        AddHandler dut.RegisterWriteError, AddressOf dutClass_registerWriteError
        AddHandler dut.RegisterReadError, AddressOf dutClass_registerReadError
        AddHandler dut.PropertyChanged, AddressOf dutClass_ValueChanged
        ' Verify-every-write is turned off in both the menu and the new device, so the two agree
        ' after a reset.
        VerifyEveryWriteToolStripMenuItem.Checked = False
        dut.READBACK_EVERY_WRITE = False
        ' The SPI readback delay is taken from its controls, as their change handlers would.
        dut.EnableSpiDelay = chkEnableDelay.Checked
        dut.SpiDelayMs = nudSpiDelay.Value
        Try
            ' An invalid or missing device type selection is ignored here and the reset continues.
            dut.SetDevice(cbChipDeviceType.Items(cbChipDeviceType.SelectedIndex).ToString())
        Catch ex As Exception
        End Try
        ' After this, dutList holds only the new device.
        dutList.Clear()
        dutList.Add(dut)
        ' Setting this makes the next OpenBoard call do the configuring open and apply the SPI
        ' clock rates from the combo boxes.
        needsSpiConfiguration = True

        ' OpenBoard is called without the override, so it only opens the board once GUI_DISPLAYED
        ' is True. The reset line is pulsed only when the open succeeded, but
        ' programDeviceDefaults runs either way.
        OpenBoard()
        If dut.IsOpen Then
            dut.toggleResetLine()
        End If
        programDeviceDefaults()

    End Sub


    ''' <summary>
    ''' Opens the two adapter channels only when an adapter is selected, its entry is not "NONE"
    ''' (compared case-insensitively), and either the form has been shown or overrideGuiDisplayed is
    ''' True. The return value is dut.IsOpen in every case, so it is also True when the board was
    ''' already open and the open step was skipped.
    ''' </summary>
    Public Function OpenBoard(Optional ByRef overrideGuiDisplayed As Boolean = False) As Boolean
        If (GUI_DISPLAYED AndAlso cbAdapterSerialNumbers.SelectedIndex > -1 AndAlso String.Compare(cbAdapterSerialNumbers.Items(cbAdapterSerialNumbers.SelectedIndex).ToString(), "NONE", True) <> 0) _
                Or (overrideGuiDisplayed AndAlso cbAdapterSerialNumbers.SelectedIndex > -1 AndAlso String.Compare(cbAdapterSerialNumbers.Items(cbAdapterSerialNumbers.SelectedIndex).ToString(), "NONE", True) <> 0) Then
            ' Turning the auto-close timer off and back on below restarts its countdown on every
            ' call, so the board stays open while calls keep coming. The timer is rearmed even
            ' after a failed open, and its tick then finds nothing to close.
            tmrAutoClose.Enabled = False
            If Not dut.IsOpen Then
                Try

                    ' Both channels of the dual-channel chip are picked by one base serial plus a
                    ' suffix. For example, a selected serial "ABC" gives "ABCA" for the first
                    ' channel and "ABCB" for the second.
                    Dim bcA As IDTftdi.FTDI_BOARD_CONFIGURATION
                    Dim bcB As IDTftdi.FTDI_BOARD_CONFIGURATION
                    bcA.FT_SPECIFY_SERIAL_NUMBER = True
                    bcA.FT_DESIRED_SERIAL = cbAdapterSerialNumbers.Items(cbAdapterSerialNumbers.SelectedIndex).ToString() + "A"
                    bcA.FT_MODEL = F57XX_DLL.FTD2XX.FTDI.FT_DEVICE.FT_DEVICE_2232H
                    bcA.FT_DESCRIPTION = F57XX_DLL.IDTftdi.FT_ZALNORIA_DESCRIPTION.ZALNORIA_DEVICE_GENERIC_BOARD
                    bcB.FT_SPECIFY_SERIAL_NUMBER = True
                    bcB.FT_DESIRED_SERIAL = cbAdapterSerialNumbers.Items(cbAdapterSerialNumbers.SelectedIndex).ToString() + "B"
                    bcB.FT_MODEL = F57XX_DLL.FTD2XX.FTDI.FT_DEVICE.FT_DEVICE_2232H
                    bcB.FT_DESCRIPTION = F57XX_DLL.IDTftdi.FT_ZALNORIA_DESCRIPTION.ZALNORIA_DEVICE_GENERIC_BOARD
                    ' Only the first open after construction or reset passes True to configure the
                    ' device and sets the write and read SPI rates. If open throws, the flag stays
                    ' True and the next call tries the configuring open again. If it returns
                    ' without opening, the flag is still cleared.
                    If needsSpiConfiguration Then
                        ' Configure device
                        dut.open(bcA, bcB, True)
                        If dut.IsOpen AndAlso cbChipWriteMHz.SelectedIndex > -1 Then
                            dut.WriteFrequencyMHz = Convert.ToDouble(cbChipWriteMHz.Items(cbChipWriteMHz.SelectedIndex))
                            dut.ReadFrequencyMHz = Convert.ToDouble(cbChipReadMHz.Items(cbChipReadMHz.SelectedIndex))
                        End If
                        needsSpiConfiguration = False
                    Else
                        dut.open(bcA, bcB, False)
                    End If

                Catch ex As Exception
                    ' Failures are logged and shown but not rethrown; callers learn the outcome
                    ' only from the returned IsOpen value.
                    If Not IsNothing(ex.InnerException) Then
                        logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." + vbCrLf + ex.InnerException.Message)
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Software exception detected" + vbCrLf + ex.InnerException.Message)
                        End Using
                    Else
                        logBitFieldObj.AddLogEntry("Software exception detected. Please notify Application Support." + vbCrLf + ex.Message)
                        Using New CenteredMessageBox(Me)
                            MessageBox.Show("Software exception detected." + vbCrLf + ex.Message)
                        End Using
                    End If
                End Try
            End If
            tmrAutoClose.Enabled = True
        End If
        Return dut.IsOpen
    End Function

    ''' <summary>
    ''' Sends a slider change that was held back. The timer is stopped before the call, so each
    ''' stored change is sent once. SEND_SLIDER_DATA is raised only for the length of that call.
    ''' Clearing the stored sender and args makes later ticks do nothing until new ones are stored.
    ''' If either is Nothing, the timer is not stopped here.
    ''' </summary>
    Private Sub tmrSliderDelaySend_Tick(sender As Object, e As EventArgs)
        If Not IsNothing(SliderDelaySender) AndAlso Not IsNothing(sliderDelayEvent) Then
            SEND_SLIDER_DATA = True
            tmrSliderDelaySend.Enabled = False
            control_ValueChanged(SliderDelaySender, sliderDelayEvent)
            SEND_SLIDER_DATA = False
            SliderDelaySender = Nothing
            sliderDelayEvent = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Hides the sent indicator by setting its text color to the status label's back color, and
    ''' zeroes the progress bar. It stops itself, so it acts once per enable. DoEvents makes the
    ''' cleared state paint at once rather than waiting for the next message loop pass.
    ''' </summary>
    Private Sub tmrProgressBarClear_Tick(sender As Object, e As EventArgs)
        ToolStripSentLabel.ForeColor = toolStrLblConnectionStatus.BackColor
        ToolStripSentLabel.Invalidate()
        tmrProgressBarClear.Enabled = False
        ToolStripProgressBar.Value = 0
        ToolStripProgressBar.Invalidate()
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' One-shot: it stops itself and closes the board if open. Only OpenBoard starts it again, so
    ''' the board closes one interval after the last OpenBoard call.
    ''' </summary>
    Private Sub tmrAutoClose_Tick(sender As Object, e As EventArgs)
        tmrAutoClose.Enabled = False
        If dut.IsOpen Then
            dut.close()
        End If
    End Sub
    ''' <summary>
    ''' Blinks the auto-detect button: odd counts show OrangeRed and even counts the default color.
    ''' On tick 501 the timer stops and the color is restored, which gives 250 flashes.
    ''' tmrNotificationCount is never reset here, so enabling the timer again without resetting it
    ''' stops it on the next tick.
    ''' </summary>
    Private Sub tmrDetectNotification_Tick(sender As Object, e As EventArgs)
        tmrNotificationCount += 1
        If tmrNotificationCount > 500 Then
            tmrDetectNotification.Enabled = False
            btnAutoDetectDevice.BackColor = Color.FromKnownColor(KnownColor.Control)
        ElseIf (tmrNotificationCount And 1) = 1 Then
            btnAutoDetectDevice.BackColor = Color.OrangeRed
        Else
            btnAutoDetectDevice.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If
    End Sub
End Class
