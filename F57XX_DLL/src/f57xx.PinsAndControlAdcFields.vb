' Exposes the chip's control pins and the fields of its control and ADC registers as properties,
' raising PropertyChanged from the setters. The pin methods each drive one bit of IoInterface's
' port C high byte, and most of them also record the new state in a pvt_ cache field. Each
' register field follows one pattern. A getter calls that register's read_ routine when
' IoInterface is open, then returns the pvt_ cache. A setter stores into the cache, calls the
' register's write_ routine when open, then notifies. The read_ and write_ routines take no field
' values, so the pvt_ fields are how values pass between these properties and the hardware.
Partial Public Class f57xx
    Implements System.ComponentModel.INotifyPropertyChanged


    'Control
    Public Sub toggleResetLine()
        ' Writes low, high, low with no wait in between, so the high phase lasts only as long as
        ' the two calls take, and the line is left low. Unlike the property setters, this does not
        ' check IoInterface.IsOpen first.
        IoInterface.SetPortCHighByteBitValue(False, RESET_GPIO_BIT_NUMBER)
        IoInterface.SetPortCHighByteBitValue(True, RESET_GPIO_BIT_NUMBER)
        IoInterface.SetPortCHighByteBitValue(False, RESET_GPIO_BIT_NUMBER)
    End Sub

    ''' <summary>
    ''' Drives the reset bit directly and updates no cache field, so no property here reports the
    ''' reset state. The ByRef argument is never assigned, so the caller's variable keeps its value.
    ''' </summary>
    Public Sub setResetLine(ByRef state As Boolean)
        IoInterface.SetPortCHighByteBitValue(state, RESET_GPIO_BIT_NUMBER)
    End Sub

    ''' <summary>
    ''' The property setters pass a UInt16 here, so any nonzero value arrives as True and drives the
    ''' line high; only zero drives it low. The state is taken ByVal: ByRef would copy True
    ''' back into the caller's UInt16 as 65535, and the setter's Byte cache then overflows.
    ''' </summary>
    Public Sub setStandbyLine(ByVal state As Boolean)
        ' The pin is driven before the cache is updated, so if SetPortCHighByteBitValue throws,
        ' pvt_STANDBY_GPIO keeps its previous value.
        IoInterface.SetPortCHighByteBitValue(state, STANDBY_GPIO_BIT_NUMBER)
        pvt_STANDBY_GPIO = state
    End Sub
    ''' <summary>
    ''' Same order as setStandbyLine: drive the TRX bit, then record the Boolean. When called from
    ''' the TRX_GPIO setter, that record is overwritten with the setter's UInt16 right afterwards.
    ''' </summary>
    Public Sub setTRXLine(ByVal state As Boolean)
        IoInterface.SetPortCHighByteBitValue(state, TRX_GPIO_BIT_NUMBER)
        pvt_TRX_GPIO = state
    End Sub

    ''' <summary>
    ''' Called directly rather than through VEFUSE_GPIO, this changes pvt_VEFUSE_GPIO without
    ''' raising PropertyChanged, so a bound view does not learn of the new state.
    ''' </summary>
    Public Sub setVefulseLine(ByVal state As Boolean)
        IoInterface.SetPortCHighByteBitValue(state, VEFUSE_GPIO_BIT_NUMBER)
        pvt_VEFUSE_GPIO = state
    End Sub

    ''' <summary>
    ''' Clears whole MPSSE output bytes rather than single bits, so every output on the low and high
    ''' bytes goes low, not only the three tracked lines. The three caches are then cleared to
    ''' match, but no PropertyChanged is raised for them.
    ''' </summary>
    Public Sub setAllGpioLow()
        IoInterface.SetMpsseLowByteOutputsLow()
        IoInterface.SetMpsseHighByteOutputsLow()
        pvt_TRX_GPIO = False
        pvt_STANDBY_GPIO = False
        pvt_VEFUSE_GPIO = False
    End Sub


    'Notify

    Private Sub NotifyPropertyChanged(
        <System.Runtime.CompilerServices.CallerMemberName> Optional ByVal propertyName As String = Nothing
    )
        ' CallerMemberName supplies the calling member's name when none is passed. Every setter in
        ' this class passes its own property name explicitly, which gives the same string.
        ' RaiseEvent with no subscribers does nothing.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

    'Buffer events

    Public ReadOnly Property ID As Guid
        Get
            ' Read-only; idValue is not assigned anywhere in this class's shown members.
            Return idValue
        End Get
    End Property

    'Control
    Public Property TRX_GPIO As UInt16
        Get
            Return pvt_TRX_GPIO
        End Get
        Set(value As UInt16)
            ' The pin is touched only while IoInterface is open, with the UInt16 converted to
            ' Boolean on the call. Worked case: setting 5 while open drives the line high and
            ' setTRXLine stores True. The next line then overwrites the cache with 5, so the
            ' getter returns 5, not 1. While closed, only the cache changes.
            If IoInterface.IsOpen Then
                setTRXLine(value)
            End If
            pvt_TRX_GPIO = value
            NotifyPropertyChanged("TRX_GPIO")
        End Set
    End Property

    Public Property VEFUSE_GPIO As UInt16
        Get
            Return pvt_VEFUSE_GPIO
        End Get
        Set(value As UInt16)
            ' Same gate and order as TRX_GPIO: value 0 drives the line low. The notification is
            ' raised whether or not the hardware was written.
            If IoInterface.IsOpen Then
                setVefulseLine(value)
            End If
            pvt_VEFUSE_GPIO = value
            NotifyPropertyChanged("VEFUSE_GPIO")
        End Set
    End Property

    Public Property STANDBY_GPIO As UInt16
        Get
            ' Never reads the pin; it returns the last value stored through this class, including
            ' the clear done by setAllGpioLow.
            Return pvt_STANDBY_GPIO
        End Get
        Set(value As UInt16)
            If IoInterface.IsOpen Then
                setStandbyLine(value)
            End If
            pvt_STANDBY_GPIO = value
            NotifyPropertyChanged("STANDBY_GPIO")
        End Set
    End Property

    '.NET Interface
    Public Property IsOpen As Boolean
        Get
            ' A plain flag, separate from IoInterface.IsOpen, which is what every hardware-backed
            ' property here checks. Setting it opens or closes nothing.
            Return _IsOpen
        End Get
        Set(value As Boolean)
            _IsOpen = value
        End Set
    End Property

    'Clock
    Public Property ReadFrequencyMHz As Double
        Get
            Return pvt_readClockFrequencyMHz
        End Get
        Set(value As Double)
            ' Only stored. Neither this property nor WriteFrequencyMHz below calls IoInterface, in
            ' contrast to ClockFrequencyMHz.
            pvt_readClockFrequencyMHz = value
        End Set
    End Property
    Public Property WriteFrequencyMHz As Double
        Get
            Return pvt_writeClockFrequencyMHz
        End Get
        Set(value As Double)
            pvt_writeClockFrequencyMHz = value
        End Set
    End Property


    Public Property ClockFrequencyMHz As Double
        Get
            Return pvt_clockFrequencyMHz
        End Get
        Set(value As Double)
            ' The device clock is set before the cache, so a throwing SetClockFrequencyMHz leaves
            ' the old value readable. This call is not gated on IoInterface.IsOpen.
            IoInterface.SetClockFrequencyMHz(value)
            pvt_clockFrequencyMHz = value
        End Set
    End Property

    'Utility function - Populate TX Vga set.
    Public Function updateTxVgaSet(ByRef vgaEntry As LutEntryVga) As List(Of KeyValuePair(Of String, UInt16))
        ' All six TX VGA caches are replaced from the entry before write_TX_VGA_SET runs, and its
        ' list is returned unchanged. Unlike the property setters, this writes without checking
        ' IoInterface.IsOpen and raises no PropertyChanged.
        Dim infoList As List(Of KeyValuePair(Of String, UInt16))

        pvt_TXVGA1_AUX = vgaEntry.vga1AuxValue
        pvt_TXVGA1_CTRL = vgaEntry.vga1CtrlValue
        pvt_TXVGA2_AUX = vgaEntry.vga2AuxValue
        pvt_TXVGA2_CTRL = vgaEntry.vga2CtrlValue
        ' The entry's vgaSw0p5Value is the source for the SW_0P25 cache; the RX version below uses
        ' the same mapping.
        pvt_TXVGA_SW_0P25 = vgaEntry.vgaSw0p5Value
        pvt_TXVGA_SW_3P5 = vgaEntry.vgaSw3p5Value

        infoList = write_TX_VGA_SET()
        Return infoList
    End Function

    'Utility function - Populate RX Vga set.
    Public Function updateRxVgaSet(ByRef vgaEntry As LutEntryVga) As List(Of KeyValuePair(Of String, UInt16))
        ' Mirrors updateTxVgaSet for the RX caches. Both take the same LutEntryVga layout, so one
        ' entry can be applied to TX and then RX.
        Dim infoList As List(Of KeyValuePair(Of String, UInt16))

        pvt_RXVGA1_AUX = vgaEntry.vga1AuxValue
        pvt_RXVGA1_CTRL = vgaEntry.vga1CtrlValue
        pvt_RXVGA2_AUX = vgaEntry.vga2AuxValue
        pvt_RXVGA2_CTRL = vgaEntry.vga2CtrlValue
        pvt_RXVGA_SW_0P25 = vgaEntry.vgaSw0p5Value
        pvt_RXVGA_SW_3P5 = vgaEntry.vgaSw3p5Value

        infoList = write_RX_VGA_SET()
        Return infoList
    End Function

    'Utility function - Populate TX Fe set.
    Public Function updateTxFeSet(ByRef feEntry As LutEntryFe) As List(Of KeyValuePair(Of String, UInt16))
        Dim infoList As List(Of KeyValuePair(Of String, UInt16))

        ' In the TX direction, lna1CtrlValue goes into pvt_RSV_TX_FE_SET and rfVga_lna2_CtrlValue
        ' into pvt_TX_RFVGA_CTRL. The write then runs unconditionally, as in the VGA helpers.
        pvt_RSV_TX_FE_SET = feEntry.lna1CtrlValue
        pvt_TXVGA1_BIAS = feEntry.vga1BiasValue
        pvt_TXVGA2_BIAS = feEntry.vga2BiasValue
        pvt_TX_RFVGA_CTRL = feEntry.rfVga_lna2_CtrlValue

        infoList = write_TX_FE_SET()
        Return infoList
    End Function

    'Utility function - Populate RX Fe set.
    Public Function updateRxFeSet(ByRef feEntry As LutEntryFe) As List(Of KeyValuePair(Of String, UInt16))
        Dim infoList As List(Of KeyValuePair(Of String, UInt16))

        pvt_RXVGA1_BIAS = feEntry.vga1BiasValue
        pvt_RXVGA2_BIAS = feEntry.vga2BiasValue
        ' Here lna1CtrlValue and rfVga_lna2_CtrlValue go into the two RX LNA controls, while
        ' updateTxFeSet routes the same members to pvt_RSV_TX_FE_SET and pvt_TX_RFVGA_CTRL.
        pvt_RX_LNA1_CTRL = feEntry.lna1CtrlValue
        pvt_RX_LNA2_CTRL = feEntry.rfVga_lna2_CtrlValue

        infoList = write_RX_FE_SET()
        Return infoList
    End Function


#Region "BC_FPGA_CFG_CTRL_CFG"


    Public Property SCAN_MODE As UInt16
        Get
            ' The returned value is always the pvt_ cache, refreshed by read_CTRL_CFG only while
            ' IoInterface is open. Reading SCAN_MODE and then TX_EN therefore calls read_CTRL_CFG
            ' twice. When closed, the last cached value comes back.
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_SCAN_MODE
        End Get
        Set(value As UInt16)
            ' Cache first, then write. write_CTRL_CFG receives no value, so the new field can
            ' reach it only through pvt_SCAN_MODE; swapping these two lines would hand it the old
            ' one. Set while closed, the value just waits in the cache.
            pvt_SCAN_MODE = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("SCAN_MODE")
        End Set
    End Property


    Public Property TX_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_TX_EN
        End Get
        Set(value As UInt16)
            pvt_TX_EN = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            ' Raised even when IoInterface is closed and nothing reached the device, so listeners
            ' see the cached value, not a confirmed hardware state.
            NotifyPropertyChanged("TX_EN")
        End Set
    End Property


    Public Property RX_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_RX_EN
        End Get
        Set(value As UInt16)
            pvt_RX_EN = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("RX_EN")
        End Set
    End Property


    Public Property LO_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_LO_EN
        End Get
        Set(value As UInt16)
            pvt_LO_EN = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("LO_EN")
        End Set
    End Property


    Public Property RSV_CFG As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_RSV_CFG
        End Get
        Set(value As UInt16)
            pvt_RSV_CFG = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("RSV_CFG")
        End Set
    End Property


    Public Property PTADJ As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_PTADJ
        End Get
        Set(value As UInt16)
            pvt_PTADJ = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("PTADJ")
        End Set
    End Property


    Public Property PTAT_STATE As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_PTAT_STATE
        End Get
        Set(value As UInt16)
            pvt_PTAT_STATE = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("PTAT_STATE")
        End Set
    End Property


    Public Property VBG_SEL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_VBG_SEL
        End Get
        Set(value As UInt16)
            pvt_VBG_SEL = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("VBG_SEL")
        End Set
    End Property


    ''' <summary>
    ''' All nine fields in this region share read_CTRL_CFG and write_CTRL_CFG. Setting any one of
    ''' them triggers a full call of the write routine even when only that field changed.
    ''' </summary>
    Public Property BIAS_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_CFG()
            End If
            Return pvt_BIAS_EN
        End Get
        Set(value As UInt16)
            pvt_BIAS_EN = value
            If IoInterface.IsOpen Then
                write_CTRL_CFG()
            End If
            NotifyPropertyChanged("BIAS_EN")
        End Set
    End Property


#End Region


#Region "BC_FPGA_CFG_CTRL_TX_MO_MEM_ACT"


    ''' <summary>
    ''' These fields have no setter, so their caches change only through read_CTRL_TX_MO_MEM_ACT.
    ''' Each of the three gets issues its own read, so values taken one after another can come from
    ''' different reads.
    ''' </summary>
    Public ReadOnly Property RSV_TX_MO_MEM_ACT As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_TX_MO_MEM_ACT()
            End If
            Return pvt_RSV_TX_MO_MEM_ACT
        End Get
    End Property


    Public ReadOnly Property TX_ACT_LUT_MODE As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_TX_MO_MEM_ACT()
            End If
            Return pvt_TX_ACT_LUT_MODE
        End Get
    End Property


    Public ReadOnly Property TX_ACT_LUT_ADD As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_TX_MO_MEM_ACT()
            End If
            Return pvt_TX_ACT_LUT_ADD
        End Get
    End Property


#End Region


#Region "BC_FPGA_CFG_CTRL_RX_MO_MEM_ACT"


    ''' <summary>
    ''' RX counterpart, refreshed by read_CTRL_RX_MO_MEM_ACT on each get. With IoInterface closed it
    ''' returns whatever the last open read, or the field's initial value, left in the cache.
    ''' </summary>
    Public ReadOnly Property RSV_RX_MO_MEM_ACT As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_RX_MO_MEM_ACT()
            End If
            Return pvt_RSV_RX_MO_MEM_ACT
        End Get
    End Property


    Public ReadOnly Property RX_ACT_LUT_MODE As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_RX_MO_MEM_ACT()
            End If
            Return pvt_RX_ACT_LUT_MODE
        End Get
    End Property


    Public ReadOnly Property RX_ACT_LUT_ADD As UInt16
        Get
            If IoInterface.IsOpen Then
                read_CTRL_RX_MO_MEM_ACT()
            End If
            Return pvt_RX_ACT_LUT_ADD
        End Get
    End Property


#End Region


#Region "BC_FPGA_CFG_ADC_CLK_CTRL"


    ''' <summary>
    ''' Tied to read_ADC_CLK_CTRL and write_ADC_CLK_CTRL. No setter in this region checks the value
    ''' or compares it with its neighbours, so any UInt16 is stored and handed on.
    ''' </summary>
    Public Property BASE_CLK_CTRL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CLK_CTRL()
            End If
            Return pvt_BASE_CLK_CTRL
        End Get
        Set(value As UInt16)
            pvt_BASE_CLK_CTRL = value
            If IoInterface.IsOpen Then
                write_ADC_CLK_CTRL()
            End If
            NotifyPropertyChanged("BASE_CLK_CTRL")
        End Set
    End Property


    Public Property ADC_CLK_HIGH As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CLK_CTRL()
            End If
            Return pvt_ADC_CLK_HIGH
        End Get
        Set(value As UInt16)
            pvt_ADC_CLK_HIGH = value
            If IoInterface.IsOpen Then
                write_ADC_CLK_CTRL()
            End If
            NotifyPropertyChanged("ADC_CLK_HIGH")
        End Set
    End Property


    Public Property ADC_CLK_LOW As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CLK_CTRL()
            End If
            Return pvt_ADC_CLK_LOW
        End Get
        Set(value As UInt16)
            pvt_ADC_CLK_LOW = value
            If IoInterface.IsOpen Then
                write_ADC_CLK_CTRL()
            End If
            NotifyPropertyChanged("ADC_CLK_LOW")
        End Set
    End Property


#End Region


#Region "BC_FPGA_CFG_ADC_SELECT"


    ''' <summary>
    ''' OSC_EN, TEST_MUX10 down to TEST_MUX1, and TEMP all share read_ADC_SELECT and
    ''' write_ADC_SELECT. Each get reads afresh, and each set writes once.
    ''' </summary>
    Public Property OSC_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_OSC_EN
        End Get
        Set(value As UInt16)
            pvt_OSC_EN = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("OSC_EN")
        End Set
    End Property


    ''' <summary>
    ''' Setting TEST_MUX1 to TEST_MUX10 one by one while open therefore costs ten write_ADC_SELECT
    ''' calls and ten notifications.
    ''' </summary>
    Public Property TEST_MUX10 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX10
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX10 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX10")
        End Set
    End Property


    Public Property TEST_MUX9 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX9
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX9 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX9")
        End Set
    End Property


    Public Property TEST_MUX8 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX8
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX8 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX8")
        End Set
    End Property


    Public Property TEST_MUX7 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX7
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX7 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX7")
        End Set
    End Property


    Public Property TEST_MUX6 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX6
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX6 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX6")
        End Set
    End Property


    Public Property TEST_MUX5 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX5
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX5 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX5")
        End Set
    End Property


    Public Property TEST_MUX4 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX4
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX4 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX4")
        End Set
    End Property


    Public Property TEST_MUX3 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX3
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX3 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX3")
        End Set
    End Property


    Public Property TEST_MUX2 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX2
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX2 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX2")
        End Set
    End Property


    Public Property TEST_MUX1 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEST_MUX1
        End Get
        Set(value As UInt16)
            pvt_TEST_MUX1 = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEST_MUX1")
        End Set
    End Property


    ''' <summary>
    ''' Stored and written through write_ADC_SELECT like the mux fields. DATA_TEMP further on is a
    ''' separate read-only value that comes from read_ADC_DATA_TEMP.
    ''' </summary>
    Public Property TEMP As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_SELECT()
            End If
            Return pvt_TEMP
        End Get
        Set(value As UInt16)
            pvt_TEMP = value
            If IoInterface.IsOpen Then
                write_ADC_SELECT()
            End If
            NotifyPropertyChanged("TEMP")
        End Set
    End Property


#End Region


#Region "BC_FPGA_CFG_ADC_CTRL"


    ''' <summary>
    ''' Seven fields share read_ADC_CTRL and write_ADC_CTRL. RSV_CTRL is writable like the others,
    ''' so a value set here reaches write_ADC_CTRL through pvt_RSV_CTRL.
    ''' </summary>
    Public Property RSV_CTRL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_RSV_CTRL
        End Get
        Set(value As UInt16)
            pvt_RSV_CTRL = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("RSV_CTRL")
        End Set
    End Property


    Public Property OSC_FREQ As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_OSC_FREQ
        End Get
        Set(value As UInt16)
            pvt_OSC_FREQ = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("OSC_FREQ")
        End Set
    End Property


    Public Property AOUT_SEL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_AOUT_SEL
        End Get
        Set(value As UInt16)
            pvt_AOUT_SEL = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("AOUT_SEL")
        End Set
    End Property


    Public Property AOUT_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_AOUT_EN
        End Get
        Set(value As UInt16)
            pvt_AOUT_EN = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("AOUT_EN")
        End Set
    End Property


    Public Property TD_LSB As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_TD_LSB
        End Get
        Set(value As UInt16)
            pvt_TD_LSB = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("TD_LSB")
        End Set
    End Property


    Public Property CHOPPER_EN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_CHOPPER_EN
        End Get
        Set(value As UInt16)
            pvt_CHOPPER_EN = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("CHOPPER_EN")
        End Set
    End Property


    Public Property ADC_I_X2 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_CTRL()
            End If
            Return pvt_ADC_I_X2
        End Get
        Set(value As UInt16)
            ' Same cache-then-write order as the other ADC_CTRL fields; with IoInterface closed
            ' only the cache and the notification change.
            pvt_ADC_I_X2 = value
            If IoInterface.IsOpen Then
                write_ADC_CTRL()
            End If
            NotifyPropertyChanged("ADC_I_X2")
        End Set
    End Property


#End Region


#Region "BC_FPGA_CFG_ADC_DATA_TEMP"


    ''' <summary>
    ''' Each get runs read_ADC_DATA_TEMP anew. A done flag read through ADC_DONE_TEMP and data then
    ''' read through DATA_TEMP come from two separate reads, not one.
    ''' </summary>
    Public ReadOnly Property RSV_DATA_TEMP As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TEMP()
            End If
            Return pvt_RSV_DATA_TEMP
        End Get
    End Property


    Public ReadOnly Property ADC_DONE_TEMP As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TEMP()
            End If
            Return pvt_ADC_DONE_TEMP
        End Get
    End Property


    Public ReadOnly Property DATA_TEMP As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TEMP()
            End If
            Return pvt_DATA_TEMP
        End Get
    End Property


#End Region


#Region "BC_FPGA_CFG_ADC_DATA_TMUX"


    ''' <summary>
    ''' The number passed to read_ADC_DATA_TMUX matches the property's suffix and that of the pvt_
    ''' field it returns. For example, DATA_TMUX_3 reads with 3 and returns pvt_DATA_TMUX_3.
    ''' </summary>
    Public ReadOnly Property RSV_TMUX_1 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(1)
            End If
            Return pvt_RSV_TMUX_1
        End Get
    End Property


    Public ReadOnly Property ADC_DONE_TMUX_1 As UInt16
        Get
            If IoInterface.IsOpen Then
                ' As with the temperature fields, reading ADC_DONE_TMUX_1 and then DATA_TMUX_1
                ' performs two separate reads of channel 1.
                read_ADC_DATA_TMUX(1)
            End If
            Return pvt_ADC_DONE_TMUX_1
        End Get
    End Property


    Public ReadOnly Property DATA_TMUX_1 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(1)
            End If
            Return pvt_DATA_TMUX_1
        End Get
    End Property


    Public ReadOnly Property RSV_TMUX_2 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(2)
            End If
            Return pvt_RSV_TMUX_2
        End Get
    End Property


    Public ReadOnly Property ADC_DONE_TMUX_2 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(2)
            End If
            Return pvt_ADC_DONE_TMUX_2
        End Get
    End Property


    Public ReadOnly Property DATA_TMUX_2 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(2)
            End If
            Return pvt_DATA_TMUX_2
        End Get
    End Property


    Public ReadOnly Property RSV_TMUX_3 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(3)
            End If
            Return pvt_RSV_TMUX_3
        End Get
    End Property


    Public ReadOnly Property ADC_DONE_TMUX_3 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(3)
            End If
            Return pvt_ADC_DONE_TMUX_3
        End Get
    End Property


    Public ReadOnly Property DATA_TMUX_3 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(3)
            End If
            Return pvt_DATA_TMUX_3
        End Get
    End Property


    Public ReadOnly Property RSV_TMUX_4 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(4)
            End If
            Return pvt_RSV_TMUX_4
        End Get
    End Property


    Public ReadOnly Property ADC_DONE_TMUX_4 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(4)
            End If
            Return pvt_ADC_DONE_TMUX_4
        End Get
    End Property


    Public ReadOnly Property DATA_TMUX_4 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(4)
            End If
            Return pvt_DATA_TMUX_4
        End Get
    End Property


    Public ReadOnly Property RSV_TMUX_5 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(5)
            End If
            Return pvt_RSV_TMUX_5
        End Get
    End Property


    Public ReadOnly Property ADC_DONE_TMUX_5 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(5)
            End If
            Return pvt_ADC_DONE_TMUX_5
        End Get
    End Property


    Public ReadOnly Property DATA_TMUX_5 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(5)
            End If
            Return pvt_DATA_TMUX_5
        End Get
    End Property


    Public ReadOnly Property RSV_TMUX_6 As UInt16
        Get
            ' Channel 6 follows the same rule, passing 6 and returning pvt_RSV_TMUX_6 from the
            ' cache after the read.
            If IoInterface.IsOpen Then
                read_ADC_DATA_TMUX(6)
            End If
            Return pvt_RSV_TMUX_6
        End Get
    End Property


#End Region


End Class
