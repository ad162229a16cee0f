' Holds the fixed settings and shared state for driving an F57xx converter chip over FTDI MPSSE
' SPI. Public constants describe five chip variants and give the idle levels and pin directions
' for the low and high GPIO bytes. Private bit-number fields pair with default levels, and
' together they make up the high-byte idle pattern. Fields keep two SPI interfaces, each with its
' own board configuration, along with the chip address, chip select, an optional SPI delay and an
' open flag. Events report register reads and writes, their errors, and property changes.
Imports System.ComponentModel
Imports System.Reflection
Partial Public Class f57xx
    Implements INotifyPropertyChanged


    ''' <summary>
    ''' Used with bindingFlag to look up this object's members by reflection.
    ''' </summary>
    Private meType As Type
    ''' <summary>
    ''' Because Static is not included, lookups with this flag skip Const and Shared members, and
    ''' they also skip every constant declared below.
    ''' </summary>
    Const bindingFlag As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>
    ''' Public constants are compiled into any caller that uses them, so a changed value reaches
    ''' another assembly only after that assembly is rebuilt.
    ''' </summary>
    Public Const DEBUG As Boolean = True
    ''' <summary>
    ''' A direction bit of 1 makes the pin an output and 0 makes it an input. For example, &amp;HFB
    ''' clears only bit 2, so only that pin is an input.
    ''' </summary>
    Public Const DIRECTION_OUTPUT As Byte = 1
    Public Const DIRECTION_INPUT As Byte = 0
    Public Const DEFAULT_SPI_MPSSE_CLOCK_RATE_MHZ As Double = 1.0


    ''' <summary>
    ''' The five descriptions have identical text except for the name, RF range and IF range lines.
    ''' Only literals and vbCrLf are joined, so each result is still a compile-time constant, and a
    ''' doubled vbCrLf leaves a blank line between groups.
    ''' </summary>
    Public Const F5728ZH_DEVICE_INFO As String =
                                   "F5728ZH" + vbCrLf +
                                   "Upconverter / Downconverter" + vbCrLf +
                                   "24.25GHz - 29.5GHz RF" + vbCrLf +
                                   "4GHz - 7GHz IF" + vbCrLf +
                                   "Low Side Injection" + vbCrLf +
                                   "Integrated 2x and 4x LO Multipliers" + vbCrLf + vbCrLf +
                                   "Single Supply Operation" + vbCrLf +
                                   "VDD = 2.3 to 2.7 V" + vbCrLf + vbCrLf +
                                   "SPI (Serial Peripheral Interface)" + vbCrLf +
                                   "3-bit Address / 1.8V IO" + vbCrLf +
                                   "65MHz Maximum Clock Rate" + vbCrLf + vbCrLf +
                                   "Integrated TX/RX Switch" + vbCrLf +
                                   "Integrated Temperature Sensor" + vbCrLf +
                                   "128 State Gain LUT Memory" + vbCrLf +
                                   "Fast Gain LUT Control" + vbCrLf +
                                   "Image Reject Calibration"

    Public Const F5728ZI_DEVICE_INFO As String =
                                   "F5728H8(ZI)" + vbCrLf +
                                   "Upconverter / Downconverter" + vbCrLf +
                                   "26.5GHz - 29.5GHz RF" + vbCrLf +
                                   "4GHz - 7GHz IF" + vbCrLf +
                                   "Low Side Injection" + vbCrLf +
                                   "Integrated 2x and 4x LO Multipliers" + vbCrLf + vbCrLf +
                                   "Single Supply Operation" + vbCrLf +
                                   "VDD = 2.3 to 2.7 V" + vbCrLf + vbCrLf +
                                   "SPI (Serial Peripheral Interface)" + vbCrLf +
                                   "3-bit Address / 1.8V IO" + vbCrLf +
                                   "65MHz Maximum Clock Rate" + vbCrLf + vbCrLf +
                                   "Integrated TX/RX Switch" + vbCrLf +
                                   "Integrated Temperature Sensor" + vbCrLf +
                                   "128 State Gain LUT Memory" + vbCrLf +
                                   "Fast Gain LUT Control" + vbCrLf +
                                   "Image Reject Calibration"

    Public Const F5728ZJ_DEVICE_INFO As String =
                                   "F5728H6(ZJ)" + vbCrLf +
                                   "Upconverter / Downconverter" + vbCrLf +
                                   "24.25GHz - 27.5GHz RF" + vbCrLf +
                                   "4GHz - 7GHz IF" + vbCrLf +
                                   "Low Side Injection" + vbCrLf +
                                   "Integrated 2x and 4x LO Multipliers" + vbCrLf + vbCrLf +
                                   "Single Supply Operation" + vbCrLf +
                                   "VDD = 2.3 to 2.7 V" + vbCrLf + vbCrLf +
                                   "SPI (Serial Peripheral Interface)" + vbCrLf +
                                   "3-bit Address / 1.8V IO" + vbCrLf +
                                   "65MHz Maximum Clock Rate" + vbCrLf + vbCrLf +
                                   "Integrated TX/RX Switch" + vbCrLf +
                                   "Integrated Temperature Sensor" + vbCrLf +
                                   "128 State Gain LUT Memory" + vbCrLf +
                                   "Fast Gain LUT Control" + vbCrLf +
                                   "Image Reject Calibration"

    Public Const F5728ZK_DEVICE_INFO As String =
                                   "F5728L8(ZK)" + vbCrLf +
                                   "Upconverter / Downconverter" + vbCrLf +
                                   "26.5GHz - 29.5GHz RF" + vbCrLf +
                                   "2GHz - 5GHz IF" + vbCrLf +
                                   "Low Side Injection" + vbCrLf +
                                   "Integrated 2x and 4x LO Multipliers" + vbCrLf + vbCrLf +
                                   "Single Supply Operation" + vbCrLf +
                                   "VDD = 2.3 to 2.7 V" + vbCrLf + vbCrLf +
                                   "SPI (Serial Peripheral Interface)" + vbCrLf +
                                   "3-bit Address / 1.8V IO" + vbCrLf +
                                   "65MHz Maximum Clock Rate" + vbCrLf + vbCrLf +
                                   "Integrated TX/RX Switch" + vbCrLf +
                                   "Integrated Temperature Sensor" + vbCrLf +
                                   "128 State Gain LUT Memory" + vbCrLf +
                                   "Fast Gain LUT Control" + vbCrLf +
                                   "Image Reject Calibration"

    Public Const F5728ZL_DEVICE_INFO As String =
                                   "F5728L6(ZL)" + vbCrLf +
                                   "Upconverter / Downconverter" + vbCrLf +
                                   "24.25GHz - 27.5GHz RF" + vbCrLf +
                                   "2GHz - 5GHz IF" + vbCrLf +
                                   "Low Side Injection" + vbCrLf +
                                   "Integrated 2x and 4x LO Multipliers" + vbCrLf + vbCrLf +
                                   "Single Supply Operation" + vbCrLf +
                                   "VDD = 2.3 to 2.7 V" + vbCrLf + vbCrLf +
                                   "SPI (Serial Peripheral Interface)" + vbCrLf +
                                   "3-bit Address / 1.8V IO" + vbCrLf +
                                   "65MHz Maximum Clock Rate" + vbCrLf + vbCrLf +
                                   "Integrated TX/RX Switch" + vbCrLf +
                                   "Integrated Temperature Sensor" + vbCrLf +
                                   "128 State Gain LUT Memory" + vbCrLf +
                                   "Fast Gain LUT Control" + vbCrLf +
                                   "Image Reject Calibration"

    ''' <summary>
    ''' &amp;H8 sets only bit 3. That matches the SPI defaults below: CS0 (bit 3) rests high and
    ''' SCLK, MOSI and MISO rest low, since 1 &lt;&lt; 3 = &amp;H08.
    ''' </summary>
    Public Const DEFAULT_FT_MPSSE_LOW_BUS_IDLE_VALUE As Byte = &H8         'GPIOL3- On Output position is tied to Low to set EN_VDL2D high default
    ''' <summary>
    ''' &amp;HFB is 1111 1011, so bit 2 (SPI_MISO_BIT_NUMBER) is the only input on the low byte and
    ''' every other pin is driven.
    ''' </summary>
    Public Const DEFAULT_FT_MPSSE_LOW_BUS_IDLE_DIR As Byte = &HFB 'Sets GPIOL3 To Output = 1
    Public Const DEFAULT_FT_MPSSE_LEV_SHIFT_LOW_BUS_IDLE_VALUE As Byte = &HFB
    ''' <summary>
    ''' On the level shifter every low-byte pin is an output (&amp;HFF). The idle value &amp;HFB
    ''' drives all of them high except bit 2.
    ''' </summary>
    Public Const DEFAULT_FT_MPSSE_LEV_SHIFT_LOW_BUS_IDLE_DIR As Byte = &HFF

    ''' <summary>
    ''' Has no setter, so callers can only read the high-byte idle pattern.
    ''' </summary>
    Public ReadOnly Property DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_VALUE As Byte
        Get
            Return _DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_VALUE
        End Get
    End Property

    Public ReadOnly Property DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_DIR As Byte
        Get
            Return _DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_DIR
        End Get
    End Property

    ''' <summary>
    ''' The GPIO bit numbers are fields, not constants, so they can change at run time. Each one is
    ''' paired with a fixed default level below.
    ''' Bit positions on the high MPSSE byte, where bit 6 is mask &amp;H40 and bit 0 is mask
    ''' &amp;H01. The idle value &amp;H44 is a literal that agrees with these positions. It does
    ''' not follow them if they change, so it must be recomputed when a pin moves.
    ''' </summary>
    Private _VEFUSE_GPIO_BIT_NUMBER As Byte = 6 'GPIOH5- Chose to control EN_VDL2D from this bit
    ''' <summary>
    ''' Worked check of the high idle pattern. Each default shifted to its bit number gives 1
    ''' &lt;&lt; 6 = &amp;H40, 0 &lt;&lt; 4 = 0, 1 &lt;&lt; 2 = &amp;H04 and 0 &lt;&lt; 0 = 0, and
    ''' OR-ing them gives &amp;H44.
    ''' </summary>
    Private Const GPIO_VEFUSE_DEFAULT As Byte = 1 'OUTPUT EN_VDL2D high by default return high


    Private _TRX_GPIO_BIT_NUMBER As Byte = 4 'GPIOH4 
    ''' <summary>
    ''' A default of 0 leaves bit 4 clear in the high idle pattern.
    ''' </summary>
    Private Const GPIO_TRX_DEFAULT As Byte = 0 'OUTPUT TRX_SW_CTRL High enable switch to TX Pin


    Private _STANDBY_GPIO_BIT_NUMBER As Byte = 2 'GPIOH7- Use the GPIO to control STANDBY in FTDI GPIO BCBUS N4
    Private Const GPIO_STANDBY_DEFAULT As Byte = 1 'OUTPUT STANDBY  High by default to take device out of standby (Normal Operation )

    Private _RESET_GPIO_BIT_NUMBER As Byte = 0 'GPIOH6- Chose to control RESET from this bit
    ''' <summary>
    ''' With this default of 0, bit 0 stays clear at idle, so the chip starts out with RESETB low.
    ''' </summary>
    Private Const GPIO_RESET_DEFAULT As Byte = 0 'OUTPUT RESETB low default to put device in reset


    ''' <summary>
    ''' Unlike their direction constants, these idle values are fields and can be set at run time.
    ''' </summary>
    Private PORT_C_IDLE_VALUE As Byte
    Private PORT_D_IDLE_VALUE As Byte
    ''' <summary>
    ''' Bit positions on the low MPSSE byte. Combined with the defaults below, they produce
    ''' DEFAULT_FT_MPSSE_LOW_BUS_IDLE_VALUE (&amp;H8).
    ''' </summary>
    Private Const SPI_CS0_BIT_NUMBER As Byte = 3
    Private Const SPI_MISO_BIT_NUMBER As Byte = 2
    Private Const SPI_MOSI_BIT_NUMBER As Byte = 1
    Private Const SPI_SCLK_BIT_NUMBER As Byte = 0
    Private Const SPI_CS0_DEFAULT As Byte = 1
    Private Const SPI_MISO_DEFAULT As Byte = 0
    Private Const SPI_MOSI_DEFAULT As Byte = 0
    Private Const SPI_SCLK_DEFAULT As Byte = 0
    Private Const PORT_C_DIRECTION As Byte = &HFF  'Direction is defined in high nibble of 16 bit Word
    ''' <summary>
    ''' PORT_D_DIRECTION equals the low-bus direction &amp;HFB, and PORT_C_DIRECTION equals the
    ''' level shifter's all-output &amp;HFF.
    ''' </summary>
    Private Const PORT_D_DIRECTION As Byte = &HFB  'Direction is defined in high nibble of 16 bit Word

    'Rx/Tx ENable
    Private Const CHAN1 As Byte = 1
    ''' <summary>
    ''' Channel numbers run from 1 to 16 with no channel 0, so a zero-based index must be shifted by
    ''' one.
    ''' </summary>
    Private Const CHAN2 As Byte = 2
    Private Const CHAN3 As Byte = 3
    Private Const CHAN4 As Byte = 4
    Private Const CHAN5 As Byte = 5
    Private Const CHAN6 As Byte = 6
    Private Const CHAN7 As Byte = 7
    Private Const CHAN8 As Byte = 8
    Private Const CHAN9 As Byte = 9
    Private Const CHAN10 As Byte = 10
    Private Const CHAN11 As Byte = 11
    Private Const CHAN12 As Byte = 12
    Private Const CHAN13 As Byte = 13
    Private Const CHAN14 As Byte = 14
    Private Const CHAN15 As Byte = 15
    Private Const CHAN16 As Byte = 16

    'Local Registers

    Private IoInterface As FtdiMpsseSpi
    ''' <summary>
    ''' A second SPI interface, kept apart from IoInterface, with its own configuration in
    ''' IoLevelShifterConfiguration.
    ''' </summary>
    Private IoInterfaceLevShift As FtdiMpsseSpi

    Private IoConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION
    Private IoLevelShifterConfiguration As IDTftdi.FTDI_BOARD_CONFIGURATION

    Private _chipAddress As Byte
    ''' <summary>
    ''' Defaults to Cs0, the select line at SPI_CS0_BIT_NUMBER (bit 3), which rests high at idle.
    ''' </summary>
    Private _chipSelect As FtdiMpsseSpi.ChipSelect = FtdiMpsseSpi.ChipSelect.Cs0

    Private _EnableSpiDelay As Boolean = True

    ''' <summary>
    ''' The delay is measured in milliseconds and held as a Decimal. Because _EnableSpiDelay starts
    ''' as True, a 20 ms delay is active by default.
    ''' </summary>
    Private _SpiDelayMs As Decimal = 20

    ''' <summary>
    ''' Each register access is reported through a pair of events, one for success and one for
    ''' error, kept separate from the standard property-change notification.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Public Event RegisterWritten As RegisterWrittenEventHandler
    Public Event RegisterWriteError As RegisterWriteErrorEventHandler
    Public Event RegisterRead As RegisterReadEventHandler
    Public Event RegisterReadError As RegisterReadErrorEventHandler

    ''' <summary>
    ''' Starts as False because it is a Boolean field with no initializer.
    ''' </summary>
    Private _IsOpen As Boolean
End Class
