' Manages the two FTDI MPSSE SPI engines behind an f57xx part: one carries the device's register
' traffic and the other drives the level shifter's direction. It also holds the device-type
' selection that decides which register defaults are loaded. InstantiateIoInterface builds both
' engines and their GPIO idle values, an open overload opens them, and ConfigurePort (unless
' skipped) puts them into SPI mode and drives those idle values onto the pins. SetDevice or
' SetDeviceDefaults loads defaults into the register fields, ProgramDevice writes them out, and
' the auto-detect routines probe a spare register to find responding addresses and the device
' type. Reflection helpers read and write the pvt_ backing fields by name.
Option Strict On
Option Explicit On

Imports System.Windows.Forms

Partial Public Class f57xx
    Implements System.ComponentModel.INotifyPropertyChanged

    '-----------------------------------------------------------------------
    Private Sub InstantiateIoInterface(ByRef IoConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION, ByRef IoLevelShifterConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION)
        ' This routine is called when the f57xx object instantiated.  iVariable
        ' initialization should occur in this routine.
        meType = Me.GetType
        ' Only the backing field is set here; ConfigurePort later sets the same 1.0 through the
        ' ClockFrequencyMHz property and passes it to both engines.
        pvt_clockFrequencyMHz = 1.0
        ' The configurations are stored so that the open overloads can rebuild the engines later
        ' without being given them again.
        Me.IoConfiguration = IoConfiguration
        Me.IoLevelShifterConfiguration = IoLevelShifterConfiguration

        Try
            ' If this first constructor throws, the level-shifter engine below is never
            ' constructed and stays as it was.
            IoInterface = New FtdiMpsseSpi(IoConfiguration)
            IoInterfaceLevShift = New FtdiMpsseSpi(IoLevelShifterConfiguration)
        Catch axe As Exception
            ' Failures are told apart only by the start of the exception message, so a changed
            ' driver message text falls through to the generic branch.
            If axe.Message.StartsWith("Failed to load FTD2XX.DLL") Then
                MessageBox.Show(axe.Message & vbNewLine & "Please insure the FTDI Drivers have been installed and the ZALNORIA adapter is plugged in to the USB port." & vbNewLine & "For help installing the drivers, please click on the Help menu then select Install Drivers.")
                ' Only the failure branches assign HasValidDriverHandle; on success it keeps
                ' whatever value it held before this call.
                Me.HasValidDriverHandle = False
            ElseIf axe.Message.StartsWith("Failed to load function") Then
                MessageBox.Show("There is a versioning issue with the FTDI driver and this application." & vbNewLine & "Please contact ZALNORIA with the following error information:" & vbNewLine & axe.Message)
                Me.HasValidDriverHandle = False
            Else
                MessageBox.Show("Please contact ZALNORIA with the following error information:" & vbNewLine & axe.Message)
                Me.HasValidDriverHandle = False
            End If
        End Try
        ' Idle values are only prepared when construction did not fail. ConfigurePort applies the
        ' same values again and is what actually drives them onto the pins, so a change to any
        ' value here must also be made there.
        If Me.HasValidDriverHandle Then
            ' initialize variables which have CAL artifacts, must be done first
            calculateGpioDefaultIdleValues()
            IoInterface.FT_MPSSE_HIGH_BUS_IDLE_VALUE = PORT_C_IDLE_VALUE
            IoInterface.FT_MPSSE_HIGH_BUS_IDLE_DIR = DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_DIR
            IoInterface.FT_MPSSE_LOW_BUS_IDLE_VALUE = PORT_D_IDLE_VALUE
            ' The same 251 direction byte is repeated in ConfigurePort; both places must stay in
            ' step.
            IoInterface.FT_MPSSE_LOW_BUS_IDLE_DIR = 251

            IoInterfaceLevShift.FT_MPSSE_HIGH_BUS_IDLE_VALUE = DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_VALUE
            IoInterfaceLevShift.FT_MPSSE_HIGH_BUS_IDLE_DIR = DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_DIR
            IoInterfaceLevShift.FT_MPSSE_LOW_BUS_IDLE_VALUE = 251
            IoInterfaceLevShift.FT_MPSSE_LOW_BUS_IDLE_DIR = 255
        End If
    End Sub

    Private Sub calculateGpioDefaultIdleValues()
        ' Each term is 2^bit multiplied by 1 or 0, so only the VEFUSE and STANDBY bits end up set
        ' and the TRX and RESET terms add nothing. For example, a bit number of 3 contributes
        ' 2^3*1 = 8. CByte overflows on 2^8 = 256 and above, so every bit number used here must
        ' lie in 0..7.
        PORT_C_IDLE_VALUE = CByte(System.Math.Pow(2, VEFUSE_GPIO_BIT_NUMBER) * 1) Or CByte(System.Math.Pow(2, TRX_GPIO_BIT_NUMBER) * 0) Or
                            CByte(System.Math.Pow(2, STANDBY_GPIO_BIT_NUMBER) * 1) Or CByte(System.Math.Pow(2, RESET_GPIO_BIT_NUMBER) * 0)
        ' PORT_D_IDLE_VALUE is a fixed constant rather than being built from bit numbers like port
        ' C.
        PORT_D_IDLE_VALUE = 8
    End Sub

    '-----------------------------------------------------------------------
    Private Sub SetDefaultValue()
        ' The GPIO fields are assigned before the device defaults are loaded.
        READBACK_EVERY_WRITE = False ' Use f# to turn back to True when debug needed
        TRX_GPIO = 0 ' GPIO5 to default VDD_CONT is GND for F5728ZH
        STANDBY_GPIO = 1 ' GPIO7 to default STANDBYB is VDD for F57298ZH
        ' Sets everything to F5728ZH
        setDeviceDefaultsF5728ZH()
    End Sub

    ''' <summary>
    ''' Opens and configures both FTDI MPSSE engines, 
    ''' one for the programming of the device and the other used 
    ''' to set the voltage level shifter direction.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub open()
        ' This overload reuses an existing engine object, closing it first when it is open. It
        ' never rebuilds the engine, so a configuration stored after construction is not picked up
        ' here.
        If IsNothing(IoInterface) Then
            IoInterface = New FtdiMpsseSpi(IoConfiguration)
        ElseIf IoInterface.IsOpen Then
            IoInterface.Close()
            Me.IsOpen = False
        End If
        ' If Open throws, Me.IsOpen is not set True and ConfigurePort is not reached.
        IoInterface.Open()
        If IsNothing(IoInterfaceLevShift) Then
            IoInterfaceLevShift = New FtdiMpsseSpi(IoLevelShifterConfiguration)
        ElseIf IoInterfaceLevShift.IsOpen Then
            IoInterfaceLevShift.Close()
            Me.IsOpen = False
        End If
        IoInterfaceLevShift.Open()
        ' IsOpen becomes True only after both Open calls have returned.
        Me.IsOpen = True
        ConfigurePort()
    End Sub

    ''' <summary>
    ''' Opens and configures both FTDI MPSSE engines, 
    ''' one for the programming of the device and the other used 
    ''' to set the voltage level shifter direction.
    ''' </summary>
    ''' <param name="configurePort">True: Applications default settings are 
    ''' programmed into the device and MPSSE engines. False: Settings previously 
    ''' programmed will remain.</param>
    ''' <remarks></remarks>
    Public Sub open(ByRef configurePort As Boolean)

        ' With configurePort True, existing engines are discarded and rebuilt from the stored
        ' configurations. With False, the existing objects are only closed and reopened, keeping
        ' whatever MPSSE settings they already hold.
        If IsNothing(IoInterface) Then
            IoInterface = New FtdiMpsseSpi(IoConfiguration)
        ElseIf configurePort Then
            If IoInterface.IsOpen Then
                IoInterface.Close()
                Me.IsOpen = False
            End If
            IoInterface = New FtdiMpsseSpi(IoConfiguration)
        Else
            If IoInterface.IsOpen Then
                IoInterface.Close()
                Me.IsOpen = False
            End If
        End If
        IoInterface.Open()

        If IsNothing(IoInterfaceLevShift) Then
            IoInterfaceLevShift = New FtdiMpsseSpi(IoLevelShifterConfiguration)
        ElseIf configurePort Then
            If IoInterfaceLevShift.IsOpen Then
                IoInterfaceLevShift.Close()
                Me.IsOpen = False
            End If
            IoInterfaceLevShift = New FtdiMpsseSpi(IoLevelShifterConfiguration)
        Else
            If IoInterfaceLevShift.IsOpen Then
                IoInterfaceLevShift.Close()
                Me.IsOpen = False
            End If
        End If
        IoInterfaceLevShift.Open()
        Me.IsOpen = True

        If configurePort Then
            ' The Boolean parameter has the same name as the ConfigurePort method and VB names are
            ' case-insensitive, so the Me. qualifier is what makes this a method call rather than
            ' a use of the parameter.
            Me.ConfigurePort()
        Else
            ' just leave the open     
        End If

    End Sub

    Public Sub open(ByRef ioConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION)
        ' This overload opens the level-shifter engine before the main one, and only recreates an
        ' engine object when it is currently open. An existing closed object is reopened as it
        ' stands.
        If IsNothing(IoInterfaceLevShift) Then
            ' No parameter shadows it here, so IoLevelShifterConfiguration is the stored field.
            IoInterfaceLevShift = New FtdiMpsseSpi(IoLevelShifterConfiguration)
        Else
            If IoInterfaceLevShift.IsOpen Then
                IoInterfaceLevShift.Close()
                Me.IsOpen = False
                IoInterfaceLevShift = New FtdiMpsseSpi(IoLevelShifterConfiguration)
            End If
        End If
        IoInterfaceLevShift.Open()

        If IsNothing(IoInterface) Then
            ' Inside this overload ioConfiguration names the parameter, which hides the stored
            ' field; the argument is never written back to Me.IoConfiguration.
            IoInterface = New FtdiMpsseSpi(ioConfiguration)
        Else
            ' When IoInterface already exists but is closed, the existing object is reopened and
            ' the ioConfiguration argument is not used.
            If IoInterface.IsOpen Then
                IoInterface.Close()
                Me.IsOpen = False
                IoInterface = New FtdiMpsseSpi(ioConfiguration)
            End If
        End If
        IoInterface.Open()
        Me.IsOpen = True
        ConfigurePort()
    End Sub

    ''' <summary>
    ''' Both parameters hide the stored fields of the same names, and neither argument is saved, so
    ''' later calls to the other overloads still use the configurations stored at instantiation.
    ''' </summary>
    Public Sub open(ByRef ioConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION, ByRef ioLevelShifterConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION, ByVal configurePort As Boolean)

        If IsNothing(IoInterfaceLevShift) Then
            IoInterfaceLevShift = New FtdiMpsseSpi(ioLevelShifterConfiguration)
        ElseIf configurePort Then
            If IoInterfaceLevShift.IsOpen Then
                IoInterfaceLevShift.Close()
                Me.IsOpen = False
            End If
            IoInterfaceLevShift = New FtdiMpsseSpi(ioLevelShifterConfiguration)
        Else
            If IoInterfaceLevShift.IsOpen Then
                IoInterfaceLevShift.Close()
                Me.IsOpen = False
            End If
        End If
        IoInterfaceLevShift.Open()

        If IsNothing(IoInterface) Then
            IoInterface = New FtdiMpsseSpi(ioConfiguration)
        ElseIf configurePort Then
            If IoInterface.IsOpen Then
                IoInterface.Close()
                Me.IsOpen = False
            End If
            IoInterface = New FtdiMpsseSpi(ioConfiguration)
        Else
            If IoInterface.IsOpen Then
                IoInterface.Close()
                Me.IsOpen = False
            End If
        End If
        IoInterface.Open()

        Me.IsOpen = True

        If configurePort Then
            ' As in the other overloads, Me. is needed because the configurePort parameter shares
            ' its name with the method.
            Me.ConfigurePort()
        Else
            ' just leave the open     
        End If

    End Sub


    '------------------------------------------------------------------------------------------   
    ' Utility Functions
    ' --------------------------------------------------------------

    Public Function getDeviceInfo(ByVal device As F57XX_DEVICE) As String
        ' Several enum members share one info string: each alias falls through to the same branch
        ' as its Z-letter counterpart. Any other value, including UNKNOWN, throws.
        If device = F57XX_DEVICE.F5728ZH Then
            Return F5728ZH_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZI Or device = F57XX_DEVICE.F5728H8 Then
            Return F5728ZI_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZJ Or device = F57XX_DEVICE.F5728H6 Then
            Return F5728ZJ_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZK Or device = F57XX_DEVICE.F5728L8 Then
            Return F5728ZK_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZL Or device = F57XX_DEVICE.F5728L6 Then
            Return F5728ZL_DEVICE_INFO
        Else
            Throw New Exception("F57xx.vb Unknown type of device.")
        End If
    End Function

    Public Function getDeviceInfo(ByVal device As String) As String
        ' Matching is by string equality against the enum member names, plus a combined label
        ' form: the alias name followed by its Z letter in parentheses.
        If device = F57XX_DEVICE.F5728ZH.ToString Then
            Return F5728ZH_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZI.ToString Or device = F57XX_DEVICE.F5728H8.ToString Or device = "F5728H8(ZI)" Then
            Return F5728ZI_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZJ.ToString Or device = F57XX_DEVICE.F5728H6.ToString Or device = "F5728H6(ZJ)" Then
            Return F5728ZJ_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZK.ToString Or device = F57XX_DEVICE.F5728L8.ToString Or device = "F5728L8(ZK)" Then
            Return F5728ZK_DEVICE_INFO
        ElseIf device = F57XX_DEVICE.F5728ZL.ToString Or device = F57XX_DEVICE.F5728L6.ToString Or device = "F5728L6(ZL)" Then
            Return F5728ZL_DEVICE_INFO
        Else
            Throw New Exception("F57xx.vb Unknown type of device.")
        End If
    End Function
    ''' <summary>
    ''' Aliases are stored as their Z-letter member, so after this call pvt_device never holds an
    ''' alias value. Defaults are loaded before pvt_device is assigned, so if loading throws, the
    ''' previous device selection stays in place.
    ''' </summary>
    Public Sub SetDevice(ByVal device As F57XX_DEVICE)
        If device = F57XX_DEVICE.F5728ZH Then
            setDeviceDefaultsF5728ZH()
            pvt_device = F57XX_DEVICE.F5728ZH
        ElseIf device = F57XX_DEVICE.F5728ZI Or device = F57XX_DEVICE.F5728H8 Then
            setDeviceDefaultsF5728ZI()
            pvt_device = F57XX_DEVICE.F5728ZI
        ElseIf device = F57XX_DEVICE.F5728ZJ Or device = F57XX_DEVICE.F5728H6 Then
            setDeviceDefaultsF5728ZJ()
            pvt_device = F57XX_DEVICE.F5728ZJ
        ElseIf device = F57XX_DEVICE.F5728ZK Or device = F57XX_DEVICE.F5728L8 Then
            setDeviceDefaultsF5728ZK()
            pvt_device = F57XX_DEVICE.F5728ZK
        ElseIf device = F57XX_DEVICE.F5728ZL Or device = F57XX_DEVICE.F5728L6 Then
            setDeviceDefaultsF5728ZL()
            pvt_device = F57XX_DEVICE.F5728ZL
        Else
            Throw New Exception("F57xx.vb Unknown type of device.")
        End If
    End Sub

    ''' <summary>
    ''' This is the string counterpart of the enum overload, with the same normalisation of aliases
    ''' and the same ordering of defaults before pvt_device.
    ''' </summary>
    Public Sub SetDevice(ByVal device As String)
        If device = F57XX_DEVICE.F5728ZH.ToString Then
            setDeviceDefaultsF5728ZH()
            pvt_device = F57XX_DEVICE.F5728ZH
        ElseIf device = F57XX_DEVICE.F5728ZI.ToString Or device = F57XX_DEVICE.F5728H8.ToString Or device = "F5728H8(ZI)" Then
            setDeviceDefaultsF5728ZI()
            pvt_device = F57XX_DEVICE.F5728ZI
        ElseIf device = F57XX_DEVICE.F5728ZJ.ToString Or device = F57XX_DEVICE.F5728H6.ToString Or device = "F5728H6(ZJ)" Then
            setDeviceDefaultsF5728ZJ()
            pvt_device = F57XX_DEVICE.F5728ZJ
        ElseIf device = F57XX_DEVICE.F5728ZK.ToString Or device = F57XX_DEVICE.F5728L8.ToString Or device = "F5728L8(ZK)" Then
            setDeviceDefaultsF5728ZK()
            pvt_device = F57XX_DEVICE.F5728ZK
        ElseIf device = F57XX_DEVICE.F5728ZL.ToString Or device = F57XX_DEVICE.F5728L6.ToString Or device = "F5728L6(ZL)" Then
            setDeviceDefaultsF5728ZL()
            pvt_device = F57XX_DEVICE.F5728ZL
        Else
            Throw New Exception("F57xx.vb Unknown type of device.")
        End If
    End Sub

    ''' <summary>
    ''' Reloads the defaults for whatever pvt_device currently holds. An UNKNOWN or never-set device
    ''' throws, so SetDevice or SetDefaultValue must have run first.
    ''' </summary>
    Public Sub SetDeviceDefaults()
        If pvt_device = F57XX_DEVICE.F5728ZH Then
            setDeviceDefaultsF5728ZH()
        ElseIf pvt_device = F57XX_DEVICE.F5728ZI Or pvt_device = F57XX_DEVICE.F5728H8 Then
            setDeviceDefaultsF5728ZI()
        ElseIf pvt_device = F57XX_DEVICE.F5728ZJ Or pvt_device = F57XX_DEVICE.F5728H6 Then
            setDeviceDefaultsF5728ZJ()
        ElseIf pvt_device = F57XX_DEVICE.F5728ZK Or pvt_device = F57XX_DEVICE.F5728L8 Then
            setDeviceDefaultsF5728ZK()
        ElseIf pvt_device = F57XX_DEVICE.F5728ZL Or pvt_device = F57XX_DEVICE.F5728L6 Then
            setDeviceDefaultsF5728ZL()
        Else
            Throw New Exception("F57xx.vb Unknown type of device.")
        End If
    End Sub

    Public Function GetSerialNumberArrayConfiguredDeviceType() As String()
        ' With no engine object there is nothing to query, so an empty array is returned instead
        ' of touching the adapter.
        If IsNothing(IoInterface) Then
            Return {}
        End If
        Return IoInterface.GetSerialNumberArrayConfiguredDeviceType()
    End Function

    ''' <summary>
    ''' The count is returned through the ByRef argument rather than as a function result; it is 0
    ''' when no engine object exists.
    ''' </summary>
    Public Sub GetNumberOfConnectedDevices(ByRef adapterCount As UInteger)
        If IsNothing(IoInterface) Then
            adapterCount = 0
        Else
            IoInterface.GetNumberOfConnectedDevices(adapterCount)
        End If
    End Sub

    ''' <summary>
    ''' Every register field is reset to the selected device's defaults before writing, so any
    ''' values changed since the last SetDevice are lost.
    ''' </summary>
    Public Function ProgramDeviceDefaults() As List(Of KeyValuePair(Of String, UInt16))
        '-----------------------------------------------------------------------------------
        SetDeviceDefaults()
        Return ProgramDevice()
        '-----------------------------------------------------------------------------------
    End Function

    Public Function ProgramDevice() As List(Of KeyValuePair(Of String, UInt16))
        ' Each write_ call returns name/value pairs that are appended in call order, so the
        ' returned list mirrors the order of the calls below, starting with CTRL_CFG. Reordering
        ' these lines changes that list's order.
        Dim registerList As List(Of KeyValuePair(Of String, UInt16)) = write_CTRL_CFG()
        registerList.AddRange(write_TRX_ENABLE())
        registerList.AddRange(write_TRX_WARMUP())
        registerList.AddRange(write_TRX_SPARE())
        registerList.AddRange(write_PCM_CTRL())
        registerList.AddRange(write_ADC_CTRL())
        registerList.AddRange(write_ADC_CLK_CTRL())
        registerList.AddRange(write_ADC_SELECT())
        registerList.AddRange(write_BIST_TEST_CTRL())
        registerList.AddRange(write_TXLO_BIAS())
        registerList.AddRange(write_TXLO_CTRL())
        registerList.AddRange(write_TXLO_SPARE())
        registerList.AddRange(write_TX_LO_ICAL())
        registerList.AddRange(write_TX_LO_QCAL())
        registerList.AddRange(write_TX_LO_VCM())
        registerList.AddRange(write_TX_MXR_CAL())
        registerList.AddRange(write_TX_PPF())
        registerList.AddRange(write_TX_SPARE())
        registerList.AddRange(write_TX_BIAS1())
        registerList.AddRange(write_TX_BIAS2())
        registerList.AddRange(write_TX_FE_SET())
        registerList.AddRange(write_TX_VGA_SET())
        registerList.AddRange(write_RXLO_BIAS())
        registerList.AddRange(write_RXLO_CTRL())
        registerList.AddRange(write_RXLO_SPARE())
        registerList.AddRange(write_RX_LO_ICAL())
        registerList.AddRange(write_RX_LO_QCAL())
        registerList.AddRange(write_RX_LO_VCM())
        registerList.AddRange(write_RX_MXR_CAL())
        registerList.AddRange(write_RX_PPF())
        registerList.AddRange(write_RX_SPARE())
        registerList.AddRange(write_RX_BIAS1())
        registerList.AddRange(write_RX_BIAS2())
        registerList.AddRange(write_RX_FE_SET())
        registerList.AddRange(write_RX_VGA_SET())
        Return registerList
    End Function

    ''' <summary>
    ''' This function autmatically determines the chip address
    '''  of the f57xx.  This should be done as the first
    ''' step of every procedure for this class.
    ''' </summary>
    ''' <remarks>'Updates 05/30/14
    '''Updates:
    ''' This function was only find the address of the first device connected to it.  
    ''' Now it will loop through the possible addresses until there is an error.  
    ''' If no errors are returned then the address is added to the list of
    ''' device addresses.</remarks>
    Public Function autoDetectChipAddress() As List(Of Byte)
        ' IoInterface must already exist, because IsOpen is read without a Nothing check; a closed
        ' engine simply yields an empty list.
        Dim addresses As List(Of Byte) = New List(Of Byte)
        Dim chipAddressBackup As Byte = chipAddress
        Dim readBackEveryWriteBackup As Boolean = READBACK_EVERY_WRITE

        ' Readback is forced off during the probe and restored afterwards, together with
        ' chipAddress, so the caller's settings survive the scan.
        READBACK_EVERY_WRITE = False
        If IoInterface.IsOpen Then
            Dim address As Byte
            ' Each of the eight addresses 0..7 is tried in turn by pointing chipAddress at it
            ' before the register test.
            For address = CByte(0) To CByte(7)
                chipAddress = address
                Try
                    ' A single one bit walks from 1 up to 64, then 0 is written, so the register
                    ' is left at 0 after a passing address. For example, if address 3 writes 4 but
                    ' reads back 0, the loop exits and 3 is not added.
                    Dim tests As UInt16() = {1, 2, 4, 8, 16, 32, 64, 0}
                    Dim passed As Boolean = True
                    Dim i As UInt16
                    For Each i In tests 'REGISTER 112
                        RSV_TXLO_SPARE = i
                        Dim regRead As UInt16 = RSV_TXLO_SPARE
                        If i <> regRead Then
                            passed = False
                            Exit For
                        End If
                    Next
                    If passed Then
                        addresses.Add(address)
                    End If
                Catch ex As Exception
                End Try
            Next
        End If

        ' Both backups are restored whether or not any address was found.
        chipAddress = chipAddressBackup
        READBACK_EVERY_WRITE = readBackEveryWriteBackup
        Return addresses
    End Function

    ''' <summary>
    ''' This function uses various constants and writes/reads to determine the
    ''' f57xx device type.
    ''' </summary>
    ''' <remarks></remarks>
    Public Function autoDetectDevice() As F57XX_DEVICE
        ' Every return path below restores READBACK_EVERY_WRITE before leaving; a new return added
        ' here must do the same. The probe runs at the current chipAddress.
        Dim readBackEveryWriteBackup As Boolean = READBACK_EVERY_WRITE
        READBACK_EVERY_WRITE = False 'This should not be turned on during this function
        If IoInterface.IsOpen Then

            Try
                ' The test for multiple f57xx's has already been performed so always call one device function for each call
                Dim tests As UInt16() = {1, 2, 4, 8, 16, 32, 64, 0}
                Dim i As UInt16
                For Each i In tests 'REGISTER 112
                    RSV_TXLO_SPARE = i
                    Dim reg112 As UInt16 = RSV_TXLO_SPARE
                    If i <> reg112 Then
                        READBACK_EVERY_WRITE = readBackEveryWriteBackup
                        ' A failed write/readback pattern means no device answers at this address,
                        ' so detection stops here.
                        Return F57XX_DEVICE.UNKNOWN 'Set Error compliment Value
                    End If
                Next

                'ID_REVISION(15 downto 4) & ID_FREQ(3 downto 2) & ID_MAJOR_REV(1) & ID_MINOR_REV(0);
                Dim upperChipMajorRev As UInt16 = ID_FREQ
                ' upperChipMajorRev carries the ID_FREQ value into .ID_FREQ, and upperChipMetalRev
                ' carries pvt_ID_MAJOR_REV into .ID_MAJOR_REV.
                Dim upperChipMetalRev As UInt16 = CUShort(pvt_ID_MAJOR_REV) 'Metal Revision

                Dim devOption As New DeviceOptions With {.ID_FREQ = upperChipMajorRev, .ID_MAJOR_REV = upperChipMetalRev, .ID_METAL_REV = pvt_ID_METAL_REV, .DEVICE_TYPE = F57XX_DEVICE.UNKNOWN}
                ' The first entry in DEVICES for which DeviceOptions.Equals returns True supplies
                ' the result; if none matches, UNKNOWN is returned.
                For Each knownDevices In DEVICES
                    If devOption.Equals(knownDevices) Then
                        READBACK_EVERY_WRITE = readBackEveryWriteBackup
                        Return knownDevices.DEVICE_TYPE
                    End If
                Next
                READBACK_EVERY_WRITE = readBackEveryWriteBackup
                Return F57XX_DEVICE.UNKNOWN 'No such device
            Catch ex As Exception
                READBACK_EVERY_WRITE = readBackEveryWriteBackup
                Return F57XX_DEVICE.UNKNOWN
            End Try
        Else
            READBACK_EVERY_WRITE = readBackEveryWriteBackup
            Return F57XX_DEVICE.UNKNOWN
        End If
    End Function

    ''' <summary>
    ''' Both engines must already be open. Each engine is put into SPI mode and flushed before the
    ''' clock and GPIO values are set, and the idle fields are recorded before the same values are
    ''' driven onto the pins.
    ''' </summary>
    Public Sub ConfigurePort()
        IoInterface.SetMpsseSpiMode()
        IoInterface.flushBuffer()
        ' Setting the property also updates the shared clock value that both engines receive
        ' below.
        ClockFrequencyMHz = 1.0  '1.0MHz This value is used to set the default value of the 16 bit clock divider register.
        IoInterface.SetClockFrequencyMHz(ClockFrequencyMHz)
        IoInterface.FT_MPSSE_LOW_BUS_IDLE_VALUE = PORT_D_IDLE_VALUE
        IoInterface.FT_MPSSE_LOW_BUS_IDLE_DIR = 251
        IoInterface.FT_MPSSE_HIGH_BUS_IDLE_VALUE = PORT_C_IDLE_VALUE
        IoInterface.FT_MPSSE_HIGH_BUS_IDLE_DIR = DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_DIR
        ' Setup idle values
        IoInterface.setMpsseGpioLowByte(PORT_D_IDLE_VALUE, 251)
        IoInterface.setMpsseGpioHighByte(PORT_C_IDLE_VALUE, DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_DIR)
        'initialize the voltage level shifter chip
        IoInterfaceLevShift.SetMpsseSpiMode()
        ' The level shifter gets the same clock but its own fixed idle values, which mirror those
        ' set in InstantiateIoInterface.
        IoInterfaceLevShift.flushBuffer()
        IoInterfaceLevShift.SetClockFrequencyMHz(ClockFrequencyMHz)
        IoInterfaceLevShift.FT_MPSSE_HIGH_BUS_IDLE_VALUE = DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_VALUE
        IoInterfaceLevShift.FT_MPSSE_HIGH_BUS_IDLE_DIR = DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_DIR
        IoInterfaceLevShift.FT_MPSSE_LOW_BUS_IDLE_VALUE = 251
        IoInterfaceLevShift.FT_MPSSE_LOW_BUS_IDLE_DIR = 255
        IoInterfaceLevShift.setMpsseGpioLowByte(251, 255)
        IoInterfaceLevShift.setMpsseGpioHighByte(DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_VALUE, DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_DIR)

    End Sub

    ''' <summary>
    ''' Safe to call repeatedly: each engine is closed only if it exists and is open. The objects
    ''' are kept, so a later open can reuse them. Exceptions from Close are not caught here.
    ''' </summary>
    Public Sub close()
        If Not IsNothing(IoInterface) Then
            If IoInterface.IsOpen Then
                IoInterface.Close()
            End If
        End If
        If Not IsNothing(IoInterfaceLevShift) Then
            If IoInterfaceLevShift.IsOpen Then
                IoInterfaceLevShift.Close()
            End If
        End If
        IsOpen = False
    End Sub


    ''' <summary>
    ''' Runs on the finalizer thread, where an escaping exception would end the process, so each
    ''' Close is wrapped in an empty Catch.
    ''' </summary>
    Protected Overrides Sub Finalize()
        If Not IsNothing(IoInterface) Then
            If IoInterface.IsOpen Then
                Try
                    IoInterface.Close()
                Catch
                End Try
            End If
        End If
        If Not IsNothing(IoInterfaceLevShift) Then
            If IoInterfaceLevShift.IsOpen Then
                Try
                    IoInterfaceLevShift.Close()
                Catch
                End Try
            End If
        End If
        IsOpen = False
    End Sub

    ''' <summary>
    ''' The name is upper-cased and looked up among public and non-public instance properties, so
    ''' "chip_version" finds CHIP_VERSION. CType then converts the boxed value to UInt16 and throws
    ''' if it cannot.
    ''' </summary>
    Public Function getPropertyValue(ByRef propertyName As String) As UInt16
        ' This function should return the value of the property that is passed to it
        ' If the format of the incoming variable should be "CHIP_VERSION_MAJOR_NAME"
        ' Get VariableInfo
        Dim prop As Reflection.PropertyInfo
        prop = meType.GetProperty(propertyName.ToUpper, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If IsNothing(prop) Then Throw New Exception("Unknown variable name")
        Return CType(prop.GetValue(Me), UInt16)
    End Function

    ''' <summary>
    ''' Reads the backing field directly, bypassing any property logic. "txlo_spare" becomes
    ''' "pvt_TXLO_SPARE", and the lookup is case-sensitive, so the field name must be pvt_ followed
    ''' by upper case.
    ''' </summary>
    Public Function getClassVariableValue(ByRef registerName As String) As UInt16
        ' This function should return the value of the property that is passed to it
        ' If the format of the incoming variable should be "CHIP_VERSION_MAJOR_NAME"
        ' Get VariableInfo
        Dim variableInfo As Reflection.FieldInfo = meType.GetField(String.Format("pvt_{0}", registerName.ToUpper), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If IsNothing(variableInfo) Then Throw New Exception("Unknown variable name")
        Return CType(variableInfo.GetValue(Me), UInt16)
    End Function

    ''' <summary>
    ''' Uses the same name mapping as getClassVariableValue but returns False instead of throwing
    ''' when the field does not exist.
    ''' </summary>
    Public Function classVariableExists(ByRef fieldName As String) As Boolean
        Dim variableInfo As Reflection.FieldInfo = meType.GetField(String.Format("pvt_{0}", fieldName.ToUpper), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If IsNothing(variableInfo) Then Return False
        Return True
    End Function

    Public Sub setClassVariableValue(ByRef fieldName As String, ByRef value As UInt16)
        Dim variableInfo As Reflection.FieldInfo = meType.GetField(String.Format("pvt_{0}", fieldName.ToUpper), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If IsNothing(variableInfo) Then Throw New Exception("Unknown variable name")
        ' The value is stored straight into the field without going through a property setter.
        variableInfo.SetValue(Me, value)
    End Sub

    Public Sub setClassVariableValue(ByRef fieldName As String, ByRef value As Double)
        ' Unlike the other lookups, this one does not upper-case the name, so the caller's exact
        ' casing must match: "clockFrequencyMHz" finds pvt_clockFrequencyMHz.
        Dim variableInfo As Reflection.FieldInfo = meType.GetField(String.Format("pvt_{0}", fieldName), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If IsNothing(variableInfo) Then Throw New Exception("Unknown variable name")
        variableInfo.SetValue(Me, value)
    End Sub

End Class
