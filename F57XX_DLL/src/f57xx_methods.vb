' Holds the f57xx class's device settings, register addresses and device table as properties over
' the class's backing fields, and turns device identities into display names. Register-address and
' default bus-idle properties are read-only, and the GPIO bit numbers are private. The SPI-related
' settings (chip address, chip select, delay switch and delay length) are public read/write values
' that the class reads when it talks to the chip. defineDeviceStructures fills the DEVICES table
' that pairs chip ID fields with device types. ConvertDeviceNameToString produces exactly the
' names listed in SUPPORTED_DEVICES, so the two must be kept in step.
Imports System.ComponentModel

Partial Public Class f57xx
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Public read-only access to the default idle value for the high MPSSE bus; there is no
    ''' setter, so outside code can read the default but cannot replace it through this property.
    ''' </summary>
    Public ReadOnly Property DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_VALUE As Byte
        Get
            Return _DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_VALUE
        End Get
    End Property

    ''' <summary>
    ''' Companion to the idle value above, giving the default direction byte for the same high bus;
    ''' like the value, it can only be read from outside the class.
    ''' </summary>
    Public ReadOnly Property DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_DIR As Byte
        Get
            Return _DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_DIR
        End Get
    End Property

    ''' <summary>
    ''' Private read/write wrapper over a GPIO bit number; only code inside the class can reassign
    ''' it, and any Byte from 0 to 255 is stored without a range check.
    ''' </summary>
    Private Property VEFUSE_GPIO_BIT_NUMBER As Byte
        Get
            Return _VEFUSE_GPIO_BIT_NUMBER
        End Get
        Set(ByVal value As Byte)
            _VEFUSE_GPIO_BIT_NUMBER = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the other GPIO bit numbers: private, unchecked, and it simply stores
    ''' whatever Byte it is given.
    ''' </summary>
    Private Property TRX_GPIO_BIT_NUMBER As Byte
        Get
            Return _TRX_GPIO_BIT_NUMBER
        End Get
        Set(ByVal value As Byte)
            _TRX_GPIO_BIT_NUMBER = value
        End Set
    End Property

    ''' <summary>
    ''' Private GPIO bit number kept in its own backing field, so changing it leaves the other bit
    ''' numbers untouched.
    ''' </summary>
    Private Property STANDBY_GPIO_BIT_NUMBER As Byte
        Get
            Return _STANDBY_GPIO_BIT_NUMBER
        End Get
        Set(ByVal value As Byte)
            _STANDBY_GPIO_BIT_NUMBER = value
        End Set
    End Property

    ''' <summary>
    ''' Last of the four private GPIO bit-number wrappers; none of them checks whether two share the
    ''' same bit.
    ''' </summary>
    Private Property RESET_GPIO_BIT_NUMBER As Byte
        Get
            Return _RESET_GPIO_BIT_NUMBER
        End Get
        Set(ByVal value As Byte)
            _RESET_GPIO_BIT_NUMBER = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a new array on every read, so a caller that edits the returned array does not change
    ''' what later callers get. Each entry is exactly a string that ConvertDeviceNameToString can
    ''' return, for example F5728ZK and F5728L8 both map to "F5728L8(ZK)", which is the fourth entry
    ''' here.
    ''' </summary>
    Public ReadOnly Property SUPPORTED_DEVICES As String()
        Get
            Return New String() {"F5728ZH", "F5728H8(ZI)", "F5728H6(ZJ)", "F5728L8(ZK)", "F5728L6(ZL)"}
        End Get
    End Property

#Region "Reg Definitions"
    ''' <summary>
    ''' Each register address below is a private read-only Byte, so addresses fall in 0 to 255 and
    ''' can only be read, never changed, through these properties.
    ''' </summary>
    Private ReadOnly Property REG_ADC_CLK_CTRL_ADDR As Byte
        Get
            Return _REG_ADC_CLK_CTRL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_CTRL_ADDR As Byte
        Get
            Return _REG_ADC_CTRL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TEMP_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TEMP_ADDR
        End Get
    End Property

    ''' <summary>
    ''' The TMUX data registers are listed in text order (1, 10, 2, ... 9), not numeric order, so a
    ''' property's position here says nothing about its address.
    ''' </summary>
    Private ReadOnly Property REG_ADC_DATA_TMUX_1_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_1_ADDR
        End Get
    End Property

    ''' <summary>
    ''' Tenth TMUX data register, placed straight after the first by the text ordering; look at its
    ''' backing field for the actual address.
    ''' </summary>
    Private ReadOnly Property REG_ADC_DATA_TMUX_10_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_10_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_2_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_2_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_3_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_3_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_4_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_4_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_5_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_5_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_6_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_6_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_7_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_7_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_8_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_8_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_DATA_TMUX_9_ADDR As Byte
        Get
            Return _REG_ADC_DATA_TMUX_9_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_ADC_SELECT_ADDR As Byte
        Get
            Return _REG_ADC_SELECT_ADDR
        End Get
    End Property

    ''' <summary>
    ''' The BIST registers follow the ADC group; like all others here they only expose the stored
    ''' address.
    ''' </summary>
    Private ReadOnly Property REG_BIST_CHIP_ID_ADDR As Byte
        Get
            Return _REG_BIST_CHIP_ID_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_BIST_CRC_RESULT_ADDR As Byte
        Get
            Return _REG_BIST_CRC_RESULT_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_BIST_TEST_CTRL_ADDR As Byte
        Get
            Return _REG_BIST_TEST_CTRL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_CTRL_CFG_ADDR As Byte
        Get
            Return _REG_CTRL_CFG_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_CTRL_RX_MO_MEM_ACT_ADDR As Byte
        Get
            Return _REG_CTRL_RX_MO_MEM_ACT_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_CTRL_TX_MO_MEM_ACT_ADDR As Byte
        Get
            Return _REG_CTRL_TX_MO_MEM_ACT_ADDR
        End Get
    End Property

    ''' <summary>
    ''' OTP control is separate from the OTP programming register further down; both are read-only
    ''' address lookups.
    ''' </summary>
    Private ReadOnly Property REG_OTP_CTRL_ADDR As Byte
        Get
            Return _REG_OTP_CTRL_ADDR
        End Get
    End Property

    ''' <summary>
    ''' The sixteen OTP data registers also use text order (1, 10 to 16, 2 to 9), so do not assume
    ''' consecutive addresses from the listing.
    ''' </summary>
    Private ReadOnly Property REG_OTP_DATA_DATA_1_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_1_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_10_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_10_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_11_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_11_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_12_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_12_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_13_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_13_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_14_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_14_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_15_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_15_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_16_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_16_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_2_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_2_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_3_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_3_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_4_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_4_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_5_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_5_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_6_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_6_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_7_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_7_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_8_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_8_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_OTP_DATA_DATA_9_ADDR As Byte
        Get
            Return _REG_OTP_DATA_DATA_9_ADDR
        End Get
    End Property

    ''' <summary>
    ''' Address of the OTP programming register, kept apart from the control and data addresses
    ''' above.
    ''' </summary>
    Private ReadOnly Property REG_OTP_PROG_ADDR As Byte
        Get
            Return _REG_OTP_PROG_ADDR
        End Get
    End Property

    ''' <summary>
    ''' PCM control and its four data registers each have their own backing field; this group runs
    ''' in plain numeric order.
    ''' </summary>
    Private ReadOnly Property REG_PCM_CTRL_ADDR As Byte
        Get
            Return _REG_PCM_CTRL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_PCM_DATA_1_ADDR As Byte
        Get
            Return _REG_PCM_DATA_1_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_PCM_DATA_2_ADDR As Byte
        Get
            Return _REG_PCM_DATA_2_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_PCM_DATA_3_ADDR As Byte
        Get
            Return _REG_PCM_DATA_3_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_PCM_DATA_4_ADDR As Byte
        Get
            Return _REG_PCM_DATA_4_ADDR
        End Get
    End Property

    ''' <summary>
    ''' RX LO registers start here, named RXLO_ and RX_LO_; the two prefixes are separate properties
    ''' with separate addresses.
    ''' </summary>
    Private ReadOnly Property REG_RXLO_BIAS_ADDR As Byte
        Get
            Return _REG_RXLO_BIAS_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RXLO_CTRL_ADDR As Byte
        Get
            Return _REG_RXLO_CTRL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RXLO_SPARE_ADDR As Byte
        Get
            Return _REG_RXLO_SPARE_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_BIAS1_ADDR As Byte
        Get
            Return _REG_RX_BIAS1_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_BIAS2_ADDR As Byte
        Get
            Return _REG_RX_BIAS2_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_FE_SET_ADDR As Byte
        Get
            Return _REG_RX_FE_SET_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_LO_ICAL_ADDR As Byte
        Get
            Return _REG_RX_LO_ICAL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_LO_QCAL_ADDR As Byte
        Get
            Return _REG_RX_LO_QCAL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_LO_VCM_ADDR As Byte
        Get
            Return _REG_RX_LO_VCM_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_MXR_CAL_ADDR As Byte
        Get
            Return _REG_RX_MXR_CAL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_PPF_ADDR As Byte
        Get
            Return _REG_RX_PPF_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_SPARE_ADDR As Byte
        Get
            Return _REG_RX_SPARE_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_RX_VGA_SET_ADDR As Byte
        Get
            Return _REG_RX_VGA_SET_ADDR
        End Get
    End Property

    ''' <summary>
    ''' TRX registers cover enable, spare and warm-up; they are listed in text order like the rest
    ''' of the region.
    ''' </summary>
    Private ReadOnly Property REG_TRX_ENABLE_ADDR As Byte
        Get
            Return _REG_TRX_ENABLE_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TRX_SPARE_ADDR As Byte
        Get
            Return _REG_TRX_SPARE_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TRX_WARMUP_ADDR As Byte
        Get
            Return _REG_TRX_WARMUP_ADDR
        End Get
    End Property

    ''' <summary>
    ''' TX registers mirror the RX set name for name, each with its own backing field.
    ''' </summary>
    Private ReadOnly Property REG_TXLO_BIAS_ADDR As Byte
        Get
            Return _REG_TXLO_BIAS_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TXLO_CTRL_ADDR As Byte
        Get
            Return _REG_TXLO_CTRL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TXLO_SPARE_ADDR As Byte
        Get
            Return _REG_TXLO_SPARE_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_BIAS1_ADDR As Byte
        Get
            Return _REG_TX_BIAS1_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_BIAS2_ADDR As Byte
        Get
            Return _REG_TX_BIAS2_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_FE_SET_ADDR As Byte
        Get
            Return _REG_TX_FE_SET_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_LO_ICAL_ADDR As Byte
        Get
            Return _REG_TX_LO_ICAL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_LO_QCAL_ADDR As Byte
        Get
            Return _REG_TX_LO_QCAL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_LO_VCM_ADDR As Byte
        Get
            Return _REG_TX_LO_VCM_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_MXR_CAL_ADDR As Byte
        Get
            Return _REG_TX_MXR_CAL_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_PPF_ADDR As Byte
        Get
            Return _REG_TX_PPF_ADDR
        End Get
    End Property

    Private ReadOnly Property REG_TX_SPARE_ADDR As Byte
        Get
            Return _REG_TX_SPARE_ADDR
        End Get
    End Property

    ''' <summary>
    ''' Last register address in the region; a new register needs both a property here and its
    ''' backing field.
    ''' </summary>
    Private ReadOnly Property REG_TX_VGA_SET_ADDR As Byte
        Get
            Return _REG_TX_VGA_SET_ADDR
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The setter only stores the flag and sends nothing to the chip itself.
    ''' </summary>
    Public Property READBACK_EVERY_WRITE As Boolean
        Get
            Return pvt_readbackEveryWrite
        End Get
        Set(ByVal value As Boolean)
            pvt_readbackEveryWrite = value
        End Set
    End Property 'When set to true, every write is followed by a read to update the software register value

    ''' <summary>
    ''' Stores any Byte as the chip address without a check; it is not limited to a smaller range.
    ''' </summary>
    Public Property chipAddress As Byte
        Get
            Return _chipAddress
        End Get
        Set(ByVal value As Byte)
            _chipAddress = value
        End Set
    End Property

    ''' <summary>
    ''' The chip select is held as the FtdiMpsseSpi.ChipSelect enum type, so only values of that
    ''' enum can be assigned without a cast.
    ''' </summary>
    Public Property chipSelect As FtdiMpsseSpi.ChipSelect
        Get
            Return _chipSelect
        End Get
        Set(ByVal value As FtdiMpsseSpi.ChipSelect)
            _chipSelect = value
        End Set
    End Property

    ''' <summary>
    ''' Turns the SPI delay on or off; it is stored separately from the delay length, so setting
    ''' SpiDelayMs alone does not enable it.
    ''' </summary>
    Public Property EnableSpiDelay As Boolean
        Get
            Return _EnableSpiDelay
        End Get
        Set(value As Boolean)
            _EnableSpiDelay = value
        End Set
    End Property

    ''' <summary>
    ''' Delay length as a Decimal, so fractional milliseconds such as 0.5 can be stored; negative
    ''' values are not rejected here.
    ''' </summary>
    Public Property SpiDelayMs As Decimal
        Get
            Return _SpiDelayMs
        End Get
        Set(value As Decimal)
            _SpiDelayMs = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the backing list itself, not a copy, so anything a caller adds to or removes from it
    ''' is seen by the class.
    ''' </summary>
    Public ReadOnly Property RegPropertyNames As List(Of String)
        Get
            Return _RegPropertyNames
        End Get
    End Property

    ''' <summary>
    ''' ReDim without Preserve makes a new five-slot array, indexes 0 to 4, and drops any earlier
    ''' table. All entries share major revision 0, and their metal revisions (8, 10, 11, 12, 13) are
    ''' all different. A chip reporting metal revision 12 therefore matches only DEVICES(3),
    ''' F5728ZK.
    ''' </summary>
    Private Sub defineDeviceStructures()
        ReDim DEVICES(4)

        ' The S suffix makes &H2S a Short literal with value 2, matching how the ID_FREQ field is
        ' typed by these assignments.
        DEVICES(0) = New DeviceOptions With {
            .ID_FREQ = &H2S,
            .ID_MAJOR_REV = 0,
            .ID_METAL_REV = 8,
            .DEVICE_TYPE = F57XX_DEVICE.F5728ZH
        }
        DEVICES(1) = New DeviceOptions With {
            .ID_FREQ = &H2S,
            .ID_MAJOR_REV = 0,
            .ID_METAL_REV = 10,
            .DEVICE_TYPE = F57XX_DEVICE.F5728ZI
        }
        ' This entry and DEVICES(4) use ID_FREQ 0, while the other three use 2, so frequency alone
        ' cannot tell the devices apart.
        DEVICES(2) = New DeviceOptions With {
            .ID_FREQ = &H0S,
            .ID_MAJOR_REV = 0,
            .ID_METAL_REV = 11,
            .DEVICE_TYPE = F57XX_DEVICE.F5728ZJ
        }
        DEVICES(3) = New DeviceOptions With {
            .ID_FREQ = &H2S,
            .ID_MAJOR_REV = 0,
            .ID_METAL_REV = 12,
            .DEVICE_TYPE = F57XX_DEVICE.F5728ZK
        }
        ' Highest slot the ReDim created; adding a sixth device needs both a larger ReDim bound
        ' and a new entry.
        DEVICES(4) = New DeviceOptions With {
            .ID_FREQ = &H0S,
            .ID_MAJOR_REV = 0,
            .ID_METAL_REV = 13,
            .DEVICE_TYPE = F57XX_DEVICE.F5728ZL
        }
    End Sub

    ''' <summary>
    ''' device is passed ByRef but never assigned, so the caller's variable is unchanged. Old and
    ''' new enum names share one string, for example F5728ZJ and F5728H6 both return "F5728H6(ZJ)",
    ''' so the result cannot tell which name was passed.
    ''' </summary>
    Public Function ConvertDeviceNameToString(ByRef device As F57XX_DEVICE) As String
        Dim d As String
        Select Case device
            ' F5728ZH has a single enum name, so its string carries no second name in brackets.
            Case F57XX_DEVICE.F5728ZH
                d = "F5728ZH"
            Case F57XX_DEVICE.F5728ZI, F57XX_DEVICE.F5728H8
                d = "F5728H8(ZI)"
            Case F57XX_DEVICE.F5728ZJ, F57XX_DEVICE.F5728H6
                d = "F5728H6(ZJ)"
            Case F57XX_DEVICE.F5728ZK, F57XX_DEVICE.F5728L8
                d = "F5728L8(ZK)"
            Case F57XX_DEVICE.F5728ZL, F57XX_DEVICE.F5728L6
                d = "F5728L6(ZL)"
            ' Any enum value not listed above, including a value cast from an out-of-range number,
            ' returns "UNKNOWN", which is not in SUPPORTED_DEVICES.
            Case Else
                d = "UNKNOWN"
        End Select
        ' Every branch assigns d, so the function never returns Nothing.
        Return d
    End Function
End Class
