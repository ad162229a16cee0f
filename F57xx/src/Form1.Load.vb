' Loads the main window of a device control GUI. Form1_Load creates five WinForms timers, all
' disabled, and loads the default gain lookup table from the executable's folder; the application
' exits if that fails. It then builds the log windows, caches control types, fills the combo boxes
' from the f57xx device object and wires the device's events. Last, it uses reflection to attach
' one shared value-change handler to every control named in controlDictionaryToField.
' GUI_STARTING_UP stays True until all that wiring is finished, and then the connection tick runs
' once by hand.
Imports F57XX_DLL
Imports Support
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports System.Threading
Imports System.IO.Ports
Imports System.Reflection
Imports System.Drawing.Printing
Imports System.IO
Imports System.Xml.Serialization
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Const COMPANY_URL As String = "http://www.elmerex.com"
    ''' <summary>
    ''' Interval of tmrDutConnection, in milliseconds; Form1_Load calls the tick handler directly at
    ''' its end, so the first scan does not wait this long.
    ''' </summary>
    Private Const USB_HARDWARE_SCAN_INTERVAL_MS As Integer = 2500

    '  to determine if a valid Elmerex GBIC is installed inside an SFF (small form factor) cage and connected to a PC. 
    '  This flag would assist the form to become usable by the user once it set to TRUE.
    Private VALID_ADAPTER_CONNECTED As Boolean = False
    Private SETTING_DEFAULT_VALUES As Boolean = False
    Private CONTROL_CHANGED_VALUE As Boolean = False
    Private WithEvents bindingSource1 As BindingSource
    ''' <summary>
    ''' Single device instance, created in Form1_Load and added as the only entry of dutList; its
    ''' register events are attached with explicit AddHandler calls rather than Handles clauses.
    ''' </summary>
    Dim WithEvents dut As F57XX_DLL.f57xx
    Private GUI_DISPLAYED As Boolean = False
    ''' <summary>
    ''' True from construction until the end of Form1_Load, covering the time when controls are
    ''' filled from the device object before their change handlers exist.
    ''' </summary>
    Private GUI_STARTING_UP As Boolean = True
    Private GAIN_LUT_COMMAND_EXECUTED As Boolean = False

    Private needsSpiConfiguration As Boolean = True    '  True - allows configuration transmission, False - Disables 
    Private WithEvents tmrDetectNotification As System.Windows.Forms.Timer
    Private WithEvents tmrDutConnection As System.Windows.Forms.Timer
    Private WithEvents tmrAutoClose As System.Windows.Forms.Timer
    Private WithEvents tmrProgressBarClear As System.Windows.Forms.Timer
    Private WithEvents tmrSliderDelaySend As System.Windows.Forms.Timer
    Private SEND_SLIDER_DATA As Boolean = False
    Private _connectedInterfaceCount As Integer = -1
    Private WithEvents binding_ch_pwd_1 As System.Windows.Forms.Binding
    Private WithEvents binding_vga_set_1 As System.Windows.Forms.Binding
    Private WithEvents binding_ps_set_1 As System.Windows.Forms.Binding

    Private showAddressChangeDialog As Boolean = True

    Private dutBindingSource As New BindingSource
    ' Remember path for laters
    Dim defaultLutPath As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
    ''' <summary>
    ''' These open paths and defaultGainLutPath all start from the folder that holds the executable.
    ''' </summary>
    Dim gainOpenPath As String = defaultLutPath
    Dim biasOpenPath As String = defaultLutPath
    Private Const defaultF5728ZIGainLutName As String = "F5728ZI_Default_Lookup_Table.csv"
    ''' <summary>
    ''' The lookup table loaded at startup; if it cannot be loaded, the application exits.
    ''' </summary>
    Private defaultGainLutPath As String = System.IO.Path.Combine(defaultLutPath, defaultF5728ZIGainLutName)
    Dim gainLutOpenPath As String = defaultLutPath
    ' Global Save Settings Attributes
    Private Const defaultSettingsFileName As String = "F5728ZI_Default_Settings.xml"
    Dim defaultSettingsPath As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
    ''' <summary>
    ''' Settings file name resolved against the same executable folder used for the lookup tables.
    ''' </summary>
    Dim defaultSettingsFileNamePath As String = System.IO.Path.Combine(defaultSettingsPath, defaultSettingsFileName)
    Dim deviceSettingOpenPath As String = defaultSettingsPath

    Private warningMessage As String = "Warning: Register Configuration Files with supported Bias" & vbNewLine & "modes are supplied with the GUI. Consult your Elmerex" & vbNewLine & "Field Applications Engineer prior to modifying the" & vbNewLine & "configuration files and/or loading custom configuration" & vbNewLine & "files as this may result in unexpected chip performance" & vbNewLine & "and may not be supported by Elmerex." & vbNewLine & "Click OK to proceed at your own risk or" & vbNewLine & "Cancel to return to safety."

    Dim tmrNotificationCount As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. The order matters: the device object and the control values
    ''' are set up before the reflection handlers are attached, and the startup flag is cleared only
    ''' after that.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim myCB As CheckBox
        Dim myTB As idtGTRackBar
        Dim myNUD As NumericUpDown
        Dim myCHK As CheckBox
        Dim myINVCHK As InvertedCheckbox
        Dim myCHKWITHLABEL As checkBoxWithLabel
        Dim allFieldNames As List(Of String)
        Dim method As MethodInfo
        Dim control_ValueChanged As MethodInfo

        Me.toolStrLblWebLink.Text = COMPANY_URL

        '  Configure timer to detect notifications
        Me.tmrDetectNotification = New System.Windows.Forms.Timer
        Me.tmrDetectNotification.Interval = 1000
        Me.tmrDetectNotification.Enabled = False
        AddHandler Me.tmrDetectNotification.Tick, AddressOf tmrDetectNotification_Tick

        ' Created disabled like the other timers; it is driven by the direct tick call at the end
        ' of Form1_Load.
        Me.tmrDutConnection = New System.Windows.Forms.Timer
        Me.tmrDutConnection.Interval = USB_HARDWARE_SCAN_INTERVAL_MS
        Me.tmrDutConnection.Enabled = False
        AddHandler Me.tmrDutConnection.Tick, AddressOf tmrDutConnection_Tick

        Me.tmrAutoClose = New System.Windows.Forms.Timer
        Me.tmrAutoClose.Interval = 10000
        Me.tmrAutoClose.Enabled = False
        AddHandler Me.tmrAutoClose.Tick, AddressOf tmrAutoClose_Tick

        Me.tmrProgressBarClear = New System.Windows.Forms.Timer
        Me.tmrProgressBarClear.Interval = 1000
        Me.tmrProgressBarClear.Enabled = False
        AddHandler Me.tmrProgressBarClear.Tick, AddressOf tmrProgressBarClear_Tick

        ' A 400 ms delay for sending slider data; each timer here is created disabled and is
        ' started elsewhere.
        Me.tmrSliderDelaySend = New System.Windows.Forms.Timer
        Me.tmrSliderDelaySend.Interval = 400
        Me.tmrSliderDelaySend.Enabled = False
        AddHandler Me.tmrSliderDelaySend.Tick, AddressOf tmrSliderDelaySend_Tick

        DoubleBufferControls(Me)

        ' Moves the advanced register tab from the main tab control to hiddenTabControl. The
        ' Contains checks skip the move when the page is already hidden or is missing, and the
        ' page is removed before it is added to the other control.
        If tabMainForm.TabPages.Contains(tabAdvRegRw) AndAlso Not hiddenTabControl.TabPages.Contains(tabAdvRegRw) Then
            tabMainForm.TabPages.Remove(tabAdvRegRw)
            hiddenTabControl.Refresh()
            Application.DoEvents()
            hiddenTabControl.TabPages.Add(tabAdvRegRw)
            Application.DoEvents()
        End If

        '   Make sure all key strokes can be converted.
        Me.KeyPreview = True

        ' Any exception from the lookup table constructor shows a message and ends the
        ' application. Exit Sub is needed because Application.Exit returns, and without it the
        ' rest of the load would run with no table.
        Try

            '   Load default 28Z gain lut
            gainLut = New f57xx_GainLut(defaultGainLutPath, Me)
        Catch ex As Exception
            Using New CenteredMessageBox(Me)
                MessageBox.Show("Unable to load the required default Gain lookup table file." & vbNewLine & defaultGainLutPath & "Please make sure the file is present.  Please restore the file or reinstall the software." & vbNewLine & "The application will now exit.")
            End Using
            Application.Exit()
            Exit Sub
        End Try

        '   Add in BitFieldLog
        logBitFieldObj = New logWindow(Me, Me.txtBitFieldLog, Me.chkEnableBitFieldLog)

        '   Add in Register Log
        logRegisterObj = New logWindow(Me, Me.txtRegisterLog, Me.chkEnableRegLog)

        '   Add in Degub log
        myCB = New CheckBox()
        ' This checkbox is never added to the form, so the debug log gets an enable switch that
        ' starts checked and has no visible toggle.
        myCB.Checked = True

        logDegugRegisterObj = New logWindow(Me, Me.txtRegisterRdWrLog, myCB)

        '   Initialize Slider Delay Send Variables
        SliderDelaySender = Nothing
        sliderDelayEvent = Nothing

        ' Throwaway instances are created only to capture their runtime types. The Select Case in
        ' the handler loop compares types exactly, so a subclass of any of these controls will not
        ' match.
        ME_TYPE = Me.GetType()

        myTB = New idtGTRackBar()
        TRACKBAR_TYPE = myTB.GetType()
        myNUD = New NumericUpDown()
        NUMERIC_UPDOWN_TYPE = myNUD.GetType()
        myCHK = New CheckBox()
        CHECKBOX_TYPE = myCHK.GetType()
        myINVCHK = New InvertedCheckbox()
        INVERTED_CHECKBOX_TYPE = myINVCHK.GetType()
        myCHKWITHLABEL = New checkBoxWithLabel()
        CHECKBOX_LABEL_TYPE = myCHKWITHLABEL.GetType()
        MENUITEM_TYPE = VerifyEveryWriteToolStripMenuItem.GetType()

        ' The dictionaries are created fresh before defineDutControlToFieldNames runs; the
        ' reflection loop later treats the keys of controlDictionaryToField as control names.
        controlDictionaryToField = New Dictionary(Of String, List(Of String))
        controlDictionaryDuplicates = New Dictionary(Of String, List(Of String))
        controlDictionarySyncs = New Dictionary(Of String, controlSync)
        controlDictionaryAllOnOffButtons = New Dictionary(Of String, List(Of String))
        defineDutControlToFieldNames()


        Me.DoubleBuffered = True

        ' Chip addresses 0 to 7 are added as strings, eight items in all; SelectedIndex 0 below
        ' selects "0".
        For i As Integer = 0 To 7
            cbChipAddress.Items.Add(i.ToString)
        Next

        '  These frequency selections are for the mark/space formatting
        '  of the SPI command.
        cbChipWriteMHz.Items.Add("0.001")
        ' The write list has eleven rates up to 30.0, and the read list stops at 10.0 with seven
        ' entries.
        cbChipWriteMHz.Items.Add("0.01")
        cbChipWriteMHz.Items.Add("0.1")
        cbChipWriteMHz.Items.Add("1.0")
        cbChipWriteMHz.Items.Add("2.0")
        cbChipWriteMHz.Items.Add("5.0")
        cbChipWriteMHz.Items.Add("10.0")
        cbChipWriteMHz.Items.Add("15.0")
        cbChipWriteMHz.Items.Add("20.0")
        cbChipWriteMHz.Items.Add("25.0")
        cbChipWriteMHz.Items.Add("30.0")

        cbChipReadMHz.Items.Add("0.001")
        cbChipReadMHz.Items.Add("0.01")
        cbChipReadMHz.Items.Add("0.1")
        cbChipReadMHz.Items.Add("1.0")
        cbChipReadMHz.Items.Add("2.0")
        cbChipReadMHz.Items.Add("5.0")
        cbChipReadMHz.Items.Add("10.0")

        Me.cbChipAddress.SelectedIndex = 0

        dut = New F57XX_DLL.f57xx
        dut.READBACK_EVERY_WRITE = Me.VerifyEveryWriteToolStripMenuItem.Checked

        dutList = New List(Of F57XX_DLL.f57xx)
        dutList.Add(dut)

        ' Strips the register property names for display, for example "REG_GAIN_ADDR" becomes
        ' "GAIN". Replace removes every occurrence, so "REG_X_ADDR_LO" becomes "X_LO".
        allFieldNames = dut.RegPropertyNames
        For Each fieldName As String In allFieldNames
            fieldName = fieldName.Replace("REG_", "")
            fieldName = fieldName.Replace("_ADDR", "")

            cbRegisterNames.Items.Add(fieldName)
        Next

        '   At this time, list only supported devices
        For Each item As String In dut.SUPPORTED_DEVICES
            ' Entries containing "UNKNOWN" are left out. If every entry were skipped, the
            ' SelectedIndex = 0 below would throw on an empty list.
            If item.Contains("UNKNOWN") Then
                Continue For
            End If

            cbChipDeviceType.Items.Add(item)
        Next
        ' Index 3 selects "1.0" in both rate lists.
        cbChipWriteMHz.SelectedIndex = 3
        cbChipReadMHz.SelectedIndex = 3
        cbChipDeviceType.SelectedIndex = 0

        DUT_TYPE = dut.GetType()

        ' Register write, read and error events from the device are routed to the form's handlers.
        AddHandler dut.RegisterWritten, AddressOf dutClass_registerWritten
        AddHandler dut.RegisterRead, AddressOf dutClass_registerRead
        AddHandler dut.RegisterWriteError, AddressOf dutClass_registerWriteError
        AddHandler dut.RegisterReadError, AddressOf dutClass_registerReadError

        ' Runs before the control handlers below are attached, so filling the controls from the
        ' device values does not fire control_ValueChanged.
        setControlsWithClassValues()

        ' Each page is shown; the loop that follows hides every page except the selected one.
        Me.tabMainForm.TabPages("tabPageBlockDiagram").Show()
        Me.tabMainForm.TabPages("tabPageChipControls").Show()
        Me.tabMainForm.TabPages("tabPageTransmitControls").Show()
        Me.tabMainForm.TabPages("tabPageReceiveControls").Show()
        Me.tabMainForm.TabPages("tabPageSensorControls").Show()
        Me.tabMainForm.TabPages("tabPageGainLUT").Show()
        Me.tabMainForm.TabPages("tabPageLog").Show()
        Me.tabMainForm.TabPages("tabPageRegisterLog").Show()

        Me.tabTransmitControls.TabPages("tabTxEnWarmup").Show()
        Me.tabTransmitControls.TabPages("tabTxVgaFeSet").Show()
        Me.tabTransmitControls.TabPages("tabTxBias").Show()
        Me.tabTransmitControls.TabPages("tabTxCal").Show()

        Me.tabReceiveControls.TabPages("tabRxEnWarmup").Show()
        Me.tabReceiveControls.TabPages("tabRxVgaFeSet").Show()
        Me.tabReceiveControls.TabPages("tabRxBias").Show()
        Me.tabReceiveControls.TabPages("tabRxCal").Show()
        ' Mono leaves every page shown above visible over the selected one, where .NET hides them
        ' on the next selection change; only each control's selected page stays shown.
        For Each tabs As TabControl In {tabMainForm, tabTransmitControls, tabReceiveControls}
            For Each page As TabPage In tabs.TabPages
                If page IsNot tabs.SelectedTab Then page.Hide()
            Next
        Next


        '  Add a dynamic event handler for all of the DUTs.
        '  Thia allow for ValueChanged event handling from the DUT class to be handled
        '  by this form when a configuration file is uploaded.
        method = ME_TYPE.GetMethod("dutClass_ValueChanged", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
        For Each dutItem As F57XX_DLL.f57xx In dutList
            Dim eInfo As EventInfo = dutItem.GetType().GetEvent("PropertyChanged")
            Dim handler As System.Delegate = System.Delegate.CreateDelegate(eInfo.EventHandlerType, Me, method)
            eInfo.AddEventHandler(dutItem, handler)
        Next

        '  Capture control value events.  Must be done outside of GUI mode
        control_ValueChanged = ME_TYPE.GetMethod("control_ValueChanged", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)

        ' Each key is looked up by name through all nested child controls, and only the first
        ' match is used. Keys with no matching control are skipped.
        For Each key As String In controlDictionaryToField.Keys
            Dim controlObject As Control() = Me.Controls.Find(key, True)
            Dim event_name As String = Nothing
            If controlObject.Length > 0 Then
                controlObject(0).GetType().ToString()
                Dim handler As System.Delegate
                ' Chooses the change event from the exact control type. Any other type throws,
                ' which ends Form1_Load at this point.
                Select Case controlObject(0).GetType()
                    Case TRACKBAR_TYPE
                        event_name = "ValueChanged"
                    Case NUMERIC_UPDOWN_TYPE
                        event_name = "ValueChanged"
                    Case CHECKBOX_TYPE
                        event_name = "CheckedChanged"
                    Case INVERTED_CHECKBOX_TYPE
                        event_name = "CheckedChanged"
                    Case CHECKBOX_LABEL_TYPE
                        event_name = "CheckedChanged"
                    Case Else
                        Throw New Exception("I don't know what I am doing")
                End Select

                Dim eInfo As EventInfo = controlObject(0).GetType().GetEvent(event_name)
                ' One shared method handles every control, so its signature has to fit each
                ' event's delegate type.
                handler = System.Delegate.CreateDelegate(eInfo.EventHandlerType, Me, control_ValueChanged)
                eInfo.AddEventHandler(controlObject(0), handler)
            End If
        Next
        ' Clears the startup flag only after every handler is attached. It then calls the tick
        ' handler directly, so device detection runs at once even though tmrDutConnection was left
        ' disabled above.
        GUI_STARTING_UP = False
        tmrDutConnection_Tick(sender, e)


    End Sub


End Class
