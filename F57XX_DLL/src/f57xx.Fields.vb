Imports System.IO.Ports
Imports F57XX_DLL.IDTftdi
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports F57XX_DLL.FtdiMpsseSpi
Imports F57XX_DLL.f57xx
Imports F57XX_DLL.rffc507x
Imports F57XX_DLL.rffc507x.eAddress

Partial Public Class f57xx : Implements INotifyPropertyChanged
    Public Sub New()
        defineDeviceStructures()
        ' These are two configurations for one FT2232H, and they differ only in FT_DESCRIPTION,
        ' one for channel A and one for channel B. To target one particular board,
        ' FT_SPECIFY_SERIAL_NUMBER and FT_DESIRED_SERIAL are the pair to change, in both
        ' configurations.
        Dim BOARD_CONFIG_A As New IDTftdi.FTDI_BOARD_CONFIGURATION()
        BOARD_CONFIG_A.FT_MODEL = FTD2XX.FTDI.FT_DEVICE.FT_DEVICE_2232H
        BOARD_CONFIG_A.FT_DESCRIPTION = FT_ZALNORIA_DESCRIPTION.DUAL_RS232_HS_A
        BOARD_CONFIG_A.FT_SPECIFY_SERIAL_NUMBER = False
        BOARD_CONFIG_A.FT_DESIRED_SERIAL = ""
        Dim BOARD_CONFIG_B As New IDTftdi.FTDI_BOARD_CONFIGURATION()
        BOARD_CONFIG_B.FT_MODEL = FTD2XX.FTDI.FT_DEVICE.FT_DEVICE_2232H
        BOARD_CONFIG_B.FT_DESCRIPTION = FT_ZALNORIA_DESCRIPTION.DUAL_RS232_HS_B
        BOARD_CONFIG_B.FT_SPECIFY_SERIAL_NUMBER = False
        BOARD_CONFIG_B.FT_DESIRED_SERIAL = ""
        InstantiateIoInterface(BOARD_CONFIG_A, BOARD_CONFIG_B)
        SetDefaultValue()
    End Sub

    ''' <summary>
    ''' Each instance gets a new GUID, and the field is read-only. Two f57xx objects therefore hold
    ''' different values even when they open the same board.
    ''' </summary>
    ReadOnly idValue As Guid = Guid.NewGuid()
    ''' <summary>
    ''' In Visual Basic, New DeviceOptions(4) {} gives an upper bound of 4, so this array has five
    ''' slots, indices 0 to 4, each holding the type's default value until filled. meType starts as
    ''' Nothing itself, so it must be assigned before it is indexed.
    ''' </summary>
    Public DEVICES As DeviceOptions() = New DeviceOptions(4) {}

#Region "defaults"

    ''' <summary>
    ''' The idle byte &amp;H44 is binary 0100 0100, so only bits 6 and 2 are high (64 + 4). Those
    ''' are VEFUSE_GPIO_BIT_NUMBER and STANDBY_GPIO_BIT_NUMBER below. TRX (bit 4) and RESET (bit 0)
    ''' idle low. This matches the defaults pvt_VEFUSE_GPIO = 1, pvt_STANDBY_GPIO = 1 and
    ''' pvt_TRX_GPIO = 0, so change the bit numbers, this byte and those defaults together.
    ''' </summary>
    Private _DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_VALUE As UInteger = &H44
    ''' <summary>
    ''' &amp;HFF makes all eight high-bus pins outputs, since an MPSSE direction bit of 1 means
    ''' output.
    ''' </summary>
    Private _DEFAULT_FT_MPSSE_HIGH_BUS_IDLE_DIR As UInteger = &HFF
    ''' <summary>
    ''' This is the level-shifter copy of the idle value. Together with the &amp;HFF direction
    ''' below, every pin idles high as a driven output.
    ''' </summary>
    Private _DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_VALUE As UInteger = &HFF
    Private _DEFAULT_FT_MPSSE_LEV_SHIFT_HIGH_BUS_IDLE_DIR As UInteger = &HFF
#End Region
#Region "dll specific variables"
    '****************************************************
    ' Dll-specific variables:
    '****************************************************
    Public HasValidDriverHandle As Boolean = True

#End Region
#Region "registers"


#End Region

#Region "Variables"

    ' Read back variables in button click, not update. This was done because
    ' auto read-backs were incompatible with any bulk write of registers
    ' (e.g. frequency extension profile data)
#Region "eSEvReg enum"


    ''' <summary>
    ''' Addresses are declared in name order, not address order. Control, ADC, BIST, PCM, TRX and
    ''' OTP control use 0 to 29, TX uses 32 to 44, RX uses 48 to 60 and OTP data uses 64 to 79. No
    ''' register is declared at 30, 31, 45 to 47 or 61 to 63.
    ''' </summary>
    Private _REG_ADC_CLK_CTRL_ADDR As Integer = 3
    Private _REG_ADC_CTRL_ADDR As Integer = 5
    Private _REG_ADC_DATA_TEMP_ADDR As Integer = 6
    ''' <summary>
    ''' ADC data register TMUX_n sits at address 6 + n, so TMUX_1 is 7 and TMUX_10 is 16. TMUX_10
    ''' comes before TMUX_2 above only because the names are sorted as text.
    ''' </summary>
    Private _REG_ADC_DATA_TMUX_1_ADDR As Integer = 7
    Private _REG_ADC_DATA_TMUX_10_ADDR As Integer = 16
    Private _REG_ADC_DATA_TMUX_2_ADDR As Integer = 8
    Private _REG_ADC_DATA_TMUX_3_ADDR As Integer = 9
    Private _REG_ADC_DATA_TMUX_4_ADDR As Integer = 10
    Private _REG_ADC_DATA_TMUX_5_ADDR As Integer = 11
    Private _REG_ADC_DATA_TMUX_6_ADDR As Integer = 12
    Private _REG_ADC_DATA_TMUX_7_ADDR As Integer = 13
    Private _REG_ADC_DATA_TMUX_8_ADDR As Integer = 14
    Private _REG_ADC_DATA_TMUX_9_ADDR As Integer = 15
    Private _REG_ADC_SELECT_ADDR As Integer = 4
    Private _REG_BIST_CHIP_ID_ADDR As Integer = 19
    Private _REG_BIST_CRC_RESULT_ADDR As Integer = 18
    Private _REG_BIST_TEST_CTRL_ADDR As Integer = 17
    Private _REG_CTRL_CFG_ADDR As Integer = 0
    Private _REG_CTRL_RX_MO_MEM_ACT_ADDR As Integer = 2
    Private _REG_CTRL_TX_MO_MEM_ACT_ADDR As Integer = 1
    Private _REG_OTP_CTRL_ADDR As Integer = 28
    ''' <summary>
    ''' OTP data register n sits at address 63 + n. For example, DATA_1 is 64, DATA_10 is 73 and
    ''' DATA_16 is 79.
    ''' </summary>
    Private _REG_OTP_DATA_DATA_1_ADDR As Integer = 64
    Private _REG_OTP_DATA_DATA_10_ADDR As Integer = 73
    Private _REG_OTP_DATA_DATA_11_ADDR As Integer = 74
    Private _REG_OTP_DATA_DATA_12_ADDR As Integer = 75
    Private _REG_OTP_DATA_DATA_13_ADDR As Integer = 76
    Private _REG_OTP_DATA_DATA_14_ADDR As Integer = 77
    Private _REG_OTP_DATA_DATA_15_ADDR As Integer = 78
    Private _REG_OTP_DATA_DATA_16_ADDR As Integer = 79
    Private _REG_OTP_DATA_DATA_2_ADDR As Integer = 65
    Private _REG_OTP_DATA_DATA_3_ADDR As Integer = 66
    Private _REG_OTP_DATA_DATA_4_ADDR As Integer = 67
    Private _REG_OTP_DATA_DATA_5_ADDR As Integer = 68
    Private _REG_OTP_DATA_DATA_6_ADDR As Integer = 69
    Private _REG_OTP_DATA_DATA_7_ADDR As Integer = 70
    Private _REG_OTP_DATA_DATA_8_ADDR As Integer = 71
    Private _REG_OTP_DATA_DATA_9_ADDR As Integer = 72
    Private _REG_OTP_PROG_ADDR As Integer = 29
    Private _REG_PCM_CTRL_ADDR As Integer = 20
    Private _REG_PCM_DATA_1_ADDR As Integer = 21
    Private _REG_PCM_DATA_2_ADDR As Integer = 22
    Private _REG_PCM_DATA_3_ADDR As Integer = 23
    Private _REG_PCM_DATA_4_ADDR As Integer = 24
    Private _REG_RXLO_BIAS_ADDR As Integer = 59
    Private _REG_RXLO_CTRL_ADDR As Integer = 58
    Private _REG_RXLO_SPARE_ADDR As Integer = 60
    Private _REG_RX_BIAS1_ADDR As Integer = 50
    Private _REG_RX_BIAS2_ADDR As Integer = 51
    Private _REG_RX_FE_SET_ADDR As Integer = 49
    Private _REG_RX_LO_ICAL_ADDR As Integer = 54
    Private _REG_RX_LO_QCAL_ADDR As Integer = 55
    Private _REG_RX_LO_VCM_ADDR As Integer = 56
    Private _REG_RX_MXR_CAL_ADDR As Integer = 53
    Private _REG_RX_PPF_ADDR As Integer = 52
    Private _REG_RX_SPARE_ADDR As Integer = 57
    Private _REG_RX_VGA_SET_ADDR As Integer = 48
    Private _REG_TRX_ENABLE_ADDR As Integer = 25
    Private _REG_TRX_SPARE_ADDR As Integer = 27
    Private _REG_TRX_WARMUP_ADDR As Integer = 26
    Private _REG_TXLO_BIAS_ADDR As Integer = 43
    Private _REG_TXLO_CTRL_ADDR As Integer = 42
    Private _REG_TXLO_SPARE_ADDR As Integer = 44
    Private _REG_TX_BIAS1_ADDR As Integer = 34
    Private _REG_TX_BIAS2_ADDR As Integer = 35
    Private _REG_TX_FE_SET_ADDR As Integer = 33
    Private _REG_TX_LO_ICAL_ADDR As Integer = 38
    Private _REG_TX_LO_QCAL_ADDR As Integer = 39
    Private _REG_TX_LO_VCM_ADDR As Integer = 40
    Private _REG_TX_MXR_CAL_ADDR As Integer = 37
    Private _REG_TX_PPF_ADDR As Integer = 36
    Private _REG_TX_SPARE_ADDR As Integer = 41
    Private _REG_TX_VGA_SET_ADDR As Integer = 32


#End Region
#Region "pvt_ variable declarations"

    ' Public part number variable; public so that other elements (read/write methods)
    ' can access the value of pvt_device.
    Public pvt_device As F57XX_DEVICE = F57XX_DEVICE.F5728ZI
    ' Public TRX_GPIO variable value 
    ' The TRX_GPIO is rx/tx mux control pin for panel F
    ' This pin value determines if tx or rx is enabled inside the 6714z chip.. See the board schematic
    Public pvt_TRX_GPIO As Byte = 0
    Public pvt_VEFUSE_GPIO As Byte = 1
    ' Public stand_by variable value 
    ' The stand_by is the gpio set for the shift register on panel A 
    Public pvt_STANDBY_GPIO As Byte = 1
    ''' <summary>
    ''' The F suffix makes these Single literals that are widened to Double. 1.0 converts exactly,
    ''' but a fraction such as 0.1F would carry Single rounding into the Double, so use a plain
    ''' literal for values that are not whole.
    ''' </summary>
    Public pvt_clockFrequencyMHz As Double = 1.0F
    Public pvt_readClockFrequencyMHz As Double = 1.0F
    Public pvt_writeClockFrequencyMHz As Double = 1.0F

    ' Use multiple queues to allow readback of more than one register 
    ' We will use a common set of read-back routines using a queue for readbacks
    ' The read back values are passed into a queue then passed out 1 by one with the readback routine
    ' The readback calling routine here can initiates a previously set readback by calling the copy routine
    Public rxQueueLength As UInteger = 3
#Region "Public registers"


    ''' <summary>
    ''' This register enables various scan modes.
    ''' </summary>
    Public pvt_SCAN_MODE As Integer = 0

    ''' <summary>
    ''' This register adjusts current and voltage levels for TX.
    ''' </summary>
    Public pvt_TX_EN As Integer = 0

    ''' <summary>
    ''' This register adjusts current and voltage levels for RX.
    ''' </summary>
    Public pvt_RX_EN As Integer = 0

    ''' <summary>
    ''' This adjust frequency and amplitude of LO outputs.
    ''' </summary>
    Public pvt_LO_EN As Integer = 0

    Public pvt_RSV_CFG As Integer = 0
    Public pvt_PTADJ As Integer = 0
    Public pvt_PTAT_STATE As Integer = 0
    Public pvt_VBG_SEL As Integer = 0
    ''' <summary>
    ''' BIAS_EN is the only register field whose default is 1. Every other pvt_ register field
    ''' starts at 0.
    ''' </summary>
    Public pvt_BIAS_EN As Integer = 1

    ''' <summary>
    ''' For power savings, memories for part are shut down when not in use. 
    ''' They need to be warmed up before operating. This register turns on the 
    ''' TX mode operation memory used for linearity compensation.
    ''' </summary>
    Public pvt_RSV_TX_MO_MEM_ACT As Integer = 0

    ''' <summary>
    ''' This controls the turn on and off delay of the TX mode operation memory.
    ''' </summary>
    Public pvt_TX_ACT_LUT_MODE As Integer = 0

    ''' <summary>
    ''' This stores the memory lookup time of the TX mode operation memory.
    ''' </summary>
    Public pvt_TX_ACT_LUT_ADD As Integer = 0

    ''' <summary>
    ''' For power savings, memories for part are shut down when not in use. 
    ''' They need to be warmed up before operating. This register turns on the 
    ''' RX mode operation memory used for linearity compensation.
    ''' </summary>
    Public pvt_RSV_RX_MO_MEM_ACT As Integer = 0

    ''' <summary>
    ''' This controls the turn on and off delay of the RX mode operation memory.
    ''' </summary>
    Public pvt_RX_ACT_LUT_MODE As Integer = 0

    ''' <summary>
    ''' This stores the memory lookup time of the RX mode operation memory.
    ''' </summary>
    Public pvt_RX_ACT_LUT_ADD As Integer = 0
    Public pvt_BASE_CLK_CTRL As Integer = 0

    ''' <summary>
    ''' This register adjusts the high/low time of the ADC clock.
    ''' </summary>
    Public pvt_ADC_CLK_HIGH As Integer = 0
    Public pvt_ADC_CLK_LOW As Integer = 0

    ''' <summary>
    ''' The on-board oscillator is used to calibrate the LO frequency to +/- 20ppm.
    ''' </summary>
    Public pvt_OSC_EN As Integer = 0

#Region "ADC_SEL"

    ''' <summary>
    ''' Determines which analog node the ADC will measure.
    ''' </summary>
    Public pvt_TEST_MUX10 As Integer = 0
    ''' <summary>
    ''' The TEST_MUX fields run from 10 down to 1, and settingsFileFields keeps that descending
    ''' order.
    ''' </summary>
    Public pvt_TEST_MUX9 As Integer = 0
    Public pvt_TEST_MUX8 As Integer = 0
    Public pvt_TEST_MUX7 As Integer = 0
    Public pvt_TEST_MUX6 As Integer = 0
    Public pvt_TEST_MUX5 As Integer = 0
    Public pvt_TEST_MUX4 As Integer = 0
    Public pvt_TEST_MUX3 As Integer = 0
    Public pvt_TEST_MUX2 As Integer = 0
    Public pvt_TEST_MUX1 As Integer = 0

#End Region

#Region "reg_adc_ctrl"
    ''' <summary>
    ''' Perform a new offset calibration of the ADC when this register is 
    ''' brought high.
    ''' </summary>
    Public pvt_TEMP As Integer = 0
    Public pvt_RSV_CTRL As Integer = 0

    ''' <summary>
    ''' This register selects the on-board oscillator frequency when the on-board 
    ''' oscillator is enabled.
    ''' </summary>
    Public pvt_OSC_FREQ As Integer = 0
    ''' <summary>
    ''' This register routes the ADC output to the analog out port.
    ''' </summary>
    Public pvt_AOUT_SEL As Integer = 0

    Public pvt_AOUT_EN As Integer = 0
    Public pvt_TD_LSB As Integer = 0
    Public pvt_CHOPPER_EN As Integer = 0
    Public pvt_ADC_I_X2 As Integer = 0
#End Region

#Region "reg_adc data registers"
    ''' <summary>
    ''' Each ADC data register contributes three fields in the fixed order RSV, ADC_DONE, DATA,
    ''' first for TEMP and then for TMUX_1 to TMUX_10. settingsFileFields repeats that order, so a
    ''' new field goes into both at the same place.
    ''' </summary>
    Public pvt_RSV_DATA_TEMP As Integer = 0
    Public pvt_ADC_DONE_TEMP As Integer = 0
    Public pvt_DATA_TEMP As Integer = 0
    Public pvt_RSV_TMUX_1 As Integer = 0
    Public pvt_ADC_DONE_TMUX_1 As Integer = 0
    Public pvt_DATA_TMUX_1 As Integer = 0
    Public pvt_RSV_TMUX_2 As Integer = 0
    Public pvt_ADC_DONE_TMUX_2 As Integer = 0
    Public pvt_DATA_TMUX_2 As Integer = 0
    Public pvt_RSV_TMUX_3 As Integer = 0
    Public pvt_ADC_DONE_TMUX_3 As Integer = 0
    Public pvt_DATA_TMUX_3 As Integer = 0
    Public pvt_RSV_TMUX_4 As Integer = 0
    Public pvt_ADC_DONE_TMUX_4 As Integer = 0
    Public pvt_DATA_TMUX_4 As Integer = 0
    Public pvt_RSV_TMUX_5 As Integer = 0
    Public pvt_ADC_DONE_TMUX_5 As Integer = 0
    Public pvt_DATA_TMUX_5 As Integer = 0
    Public pvt_RSV_TMUX_6 As Integer = 0
    Public pvt_ADC_DONE_TMUX_6 As Integer = 0
    Public pvt_DATA_TMUX_6 As Integer = 0
    Public pvt_RSV_TMUX_7 As Integer = 0
    Public pvt_ADC_DONE_TMUX_7 As Integer = 0
    Public pvt_DATA_TMUX_7 As Integer = 0
    Public pvt_RSV_TMUX_8 As Integer = 0
    Public pvt_ADC_DONE_TMUX_8 As Integer = 0
    Public pvt_DATA_TMUX_8 As Integer = 0
    Public pvt_RSV_TMUX_9 As Integer = 0
    Public pvt_ADC_DONE_TMUX_9 As Integer = 0
    Public pvt_DATA_TMUX_9 As Integer = 0
    Public pvt_RSV_TMUX_10 As Integer = 0
    Public pvt_ADC_DONE_TMUX_10 As Integer = 0
    Public pvt_DATA_TMUX_10 As Integer = 0
#End Region

#Region "reg_bist registers"

    Public pvt_CRC_RESULT_MSB As Integer = 0

    ''' <summary>
    ''' Check this register to see if the SRAM initialization is complete. The chip
    ''' should not be operated until the SRAM initialization is complete.
    ''' </summary>
    Public pvt_SRAM_DONE As Integer = 0

    ''' <summary>
    ''' This bit indicates that a BIST error has occurred.
    ''' </summary>
    Public pvt_SRAM_ERR As Integer = 0
    Public pvt_RSV_TEST_CTRL As Integer = 0

    ''' <summary>
    ''' This register select returning a CRC value from the SRAM BIST.
    ''' </summary>
    Public pvt_SRAM_CRC As Integer = 0

    ''' <summary>
    ''' This register enables the SRAM BIST routine.
    ''' </summary>
    Public pvt_SRAM_BIST As Integer = 0

    ''' <summary>
    ''' This initiates the SRAM initialization. The chip should not be operated 
    ''' until the SRAM initialization is complete.
    ''' </summary>
    Public pvt_SRAM_INIT As Integer = 0
    ''' <summary>
    ''' The LSB half is declared apart from CRC_RESULT_MSB, and settingsFileFields keeps both at
    ''' these separate positions.
    ''' </summary>
    Public pvt_CRC_RESULT_LSB As Integer = 0
    Public pvt_ID_FREQ As Integer = 0
    Public pvt_ID_MAJOR_REV As Integer = 0
    Public pvt_ID_METAL_REV As Integer = 0
#End Region

#Region "reg_pcm variables"
    Public pvt_RSV_PCM_CTRL As Integer = 0
    Public pvt_PCM_CLK_DIV As Integer = 0
    Public pvt_PCM_CH_SEL As Integer = 0
    Public pvt_PCM_START As Integer = 0
    Public pvt_PCM_DATA_1 As Integer = 0
    Public pvt_PCM_DATA_2 As Integer = 0
    Public pvt_PCM_DATA_3 As Integer = 0
    Public pvt_PCM_DATA_4 As Integer = 0
#End Region

#Region "reg_trx_enable variables"

    Public pvt_TX_BIAS_EN As Integer = 0
    Public pvt_TX_PA_EN As Integer = 0
    Public pvt_TX_DRV_EN As Integer = 0
    Public pvt_TX_MXR_EN As Integer = 0
    Public pvt_TX_LODRV_EN As Integer = 0
    Public pvt_TXVGA_EN As Integer = 0
    Public pvt_RX_BIAS_EN As Integer = 0
    Public pvt_RX_LNA1_EN As Integer = 0
    Public pvt_RX_LNA2_EN As Integer = 0
    Public pvt_RX_MXR_EN As Integer = 0
    Public pvt_RX_LODRV_EN As Integer = 0
    Public pvt_RXVGA_EN As Integer = 0

#End Region

#Region "reg_trx_warmup variables"

    Public pvt_TX_BIAS_WU_EN As Integer = 0
    Public pvt_TX_PA_WU_EN As Integer = 0
    Public pvt_TX_DRV_WU_EN As Integer = 0
    Public pvt_TX_MXR_WU_EN As Integer = 0
    Public pvt_TX_LODRV_WU_EN As Integer = 0
    Public pvt_TXVGA_WU_EN As Integer = 0
    Public pvt_RX_BIAS_WU_EN As Integer = 0
    Public pvt_RX_LNA1_WU_EN As Integer = 0
    Public pvt_RX_LNA2_WU_EN As Integer = 0
    Public pvt_RX_MXR_WU_EN As Integer = 0
    Public pvt_RX_LODRV_WU_EN As Integer = 0
    Public pvt_RXVGA_WU_EN As Integer = 0

#End Region

#Region "otp_ctrl"

    Public pvt_TX_LODRV_CTUNE As Integer = 0
    Public pvt_TX_LODRV_TAIL_IBIAS As Integer = 0
    Public pvt_TX_LODRV_TAIL_QBIAS As Integer = 0
    Public pvt_RSV_OTP_CTRL As Integer = 0
    Public pvt_OTP_ADDRESS As Integer = 0
    Public pvt_OTP_PROG As Integer = 0
    Public pvt_OTP_POR As Integer = 0
    Public pvt_OTP_CUR As Integer = 0
    Public pvt_OTP_READ As Integer = 0
    Public pvt_OTP_EN As Integer = 0
    Public pvt_RSV_PROG As Integer = 0
    Public pvt_OTP_PROG_DATA As Integer = 0


#End Region

#Region "reg_tx_fe_set register"
    Public pvt_TXVGA2_CTRL As Integer = 0
    Public pvt_TXVGA1_CTRL As Integer = 0
    Public pvt_TXVGA2_AUX As Integer = 0
    Public pvt_TXVGA1_AUX As Integer = 0
    Public pvt_TXVGA_SW_3P5 As Integer = 0
    Public pvt_TXVGA_SW_0P25 As Integer = 0
    Public pvt_RSV_TX_FE_SET As Integer = 0
#End Region

#Region "reg_tx_bias1 register"
    Public pvt_TX_RFVGA_CTRL As Integer = 0
    Public pvt_TXVGA2_BIAS As Integer = 0
    Public pvt_TXVGA1_BIAS As Integer = 0
    Public pvt_TX_PA_BIAS_R As Integer = 0
#End Region

#Region "reg_tx_bias_2"
    Public pvt_TX_RFVGA_BIAS As Integer = 0
    Public pvt_TX_SW_BIAS As Integer = 0
    Public pvt_TX_RFVGA_RDAMP As Integer = 0
    Public pvt_TX_CH_BIAS As Integer = 0
    Public pvt_TX_PA_BG_PT As Integer = 0
    Public pvt_TX_PA_CASC_BIAS As Integer = 0
    Public pvt_TX_DRV_BIAS As Integer = 0
    Public pvt_TX_PA_BIAS As Integer = 0
#End Region

#Region "reg_tx_mxr_cal"
    Public pvt_TXVGA_SPARE As Integer = 0
    Public pvt_TX_PPF_I As Integer = 0
    Public pvt_TX_PPF_Q As Integer = 0
    Public pvt_TX_MXR_SPARE As Integer = 0
#End Region

#Region "reg_tx_vga_set"
    Public pvt_TX_MXR_TAIL_IBIAS As Integer = 0
    Public pvt_TX_MXR_TAIL_QBIAS As Integer = 0
    Public pvt_TXVGA_BIAS As Integer = 0
#End Region

#Region "reg_tx_lo_ical"
    Public pvt_TX_MXR_DIFF_IBIAS As Integer = 0
    Public pvt_TX_MXR_BIAS As Integer = 0
#End Region

#Region "reg_tx_lo_qcal"
    Public pvt_TX_MXR_DIFF_QBIAS As Integer = 0
    Public pvt_TX_LODRV_BIAS As Integer = 0
#End Region

#Region "reg_tx_lo_vcm"
    Public pvt_TX_LO_VCM_CMN As Integer = 0
    Public pvt_TX_LO_VCM_I As Integer = 0
    Public pvt_TX_LO_VCM_Q As Integer = 0
#End Region

#Region "reg_tx_spare"
    Public pvt_TX_DRV_BG_PT As Integer = 0
    Public pvt_TX_PA_CASC_CAP As Integer = 0
    Public pvt_TX_PA_OUT_MATCH As Integer = 0
    Public pvt_TX_DRV_INTER_MATCH As Integer = 0
    Public pvt_TX_DRV_IN_MATCH As Integer = 0
    Public pvt_TX_DRV_CASC_BIAS As Integer = 0
#End Region

#Region "reg_txlo_ctrl"
    Public pvt_RSV_TX_LO_CTRL As Integer = 0
    Public pvt_TXLO_CT_BUF As Integer = 0
    Public pvt_TXLO_CT_2X As Integer = 0
    Public pvt_TXLO_CT_4X As Integer = 0
    Public pvt_TXLO_BG_PT As Integer = 0
    Public pvt_TXLO_SEL As Integer = 0
#End Region

#Region "reg_txlo_bias"
    Public pvt_TXLO_BIAS_BUF As Integer = 0
    Public pvt_TXLO_BIAS_BUF_10G As Integer = 0
    Public pvt_TXLO_BIAS_2X As Integer = 0
    Public pvt_TXLO_BIAS_4X As Integer = 0
#End Region

#Region "reg_txlo_spare"
    Public pvt_RSV_TXLO_SPARE As Integer = 0
#End Region

#Region "reg_rx_fe_set"
    Public pvt_RXVGA2_CTRL As Integer = 0
    Public pvt_RXVGA1_CTRL As Integer = 0
    Public pvt_RXVGA2_AUX As Integer = 0
    Public pvt_RXVGA1_AUX As Integer = 0
    Public pvt_RXVGA_SW_3P5 As Integer = 0
    Public pvt_RXVGA_SW_0P25 As Integer = 0
#End Region

#Region "reg_rx_bias1"
    Public pvt_RX_LNA1_CTRL As Integer = 0
    Public pvt_RX_LNA2_CTRL As Integer = 0
    Public pvt_RXVGA2_BIAS As Integer = 0
    Public pvt_RXVGA1_BIAS As Integer = 0
#End Region

#Region "reg_rx_bias2"
    Public pvt_RXVGA0_BIAS As Integer = 0
    Public pvt_RXVGA_BIAS As Integer = 0
    Public pvt_RX_SW_BIAS As Integer = 0
    Public pvt_RX_LNA1_BIAS As Integer = 0
    Public pvt_RX_LNA2_BIAS As Integer = 0
    Public pvt_RX_MXR_BIAS As Integer = 0
    Public pvt_RX_LODRV_TAIL_IBIAS As Integer = 0
    Public pvt_RX_LODRV_TAIL_QBIAS As Integer = 0
#End Region

#Region "reg_rx_ppf"
    Public pvt_RX_LNA2_RTUNE As Integer = 0
    Public pvt_RX_LNA1_RTUNE As Integer = 0
    Public pvt_RX_PPF_I As Integer = 0
    Public pvt_RX_PPF_Q As Integer = 0
#End Region

#Region "reg_rx_mxr_cal"
    Public pvt_RSV_RX_MXR_CAL As Integer = 0
    Public pvt_RX_LNA1_CASC_BIAS As Integer = 0
    Public pvt_RX_LODRV_CTUNE As Integer = 0
    Public pvt_RX_MIX_RTUNE_I As Integer = 0
    Public pvt_RX_MIX_RTUNE_Q As Integer = 0
#End Region

#Region "reg_rx_lo_ical"
    Public pvt_RSV_RX_LO_ICAL As Integer = 0
    Public pvt_RX_LNA2_CASC_BIAS As Integer = 0
    Public pvt_RX_MXR_DIFF_IBIAS As Integer = 0
#End Region

#Region "reg_rx_lo_qcal"
    Public pvt_RSV_RX_LO_QCAL As Integer = 0
    Public pvt_RX_MXR_DIFF_QBIAS As Integer = 0
#End Region

#Region "reg_rx_lo_vcm"
    Public pvt_RSV_RX_LO_VCM As Integer = 0
    Public pvt_RX_LO_RDAC_ICTRL As Integer = 0
    Public pvt_RX_LO_VCM_CMN As Integer = 0
    Public pvt_RX_LO_VCM_I As Integer = 0
    Public pvt_RX_LO_VCM_Q As Integer = 0
#End Region

#Region "reg_rx_spare"
    Public pvt_RSV_RX_SPARE As Integer = 0
    Public pvt_RX_CH_BIAS As Integer = 0
#End Region

#Region "reg_rxlo_ctrl"
    Public pvt_RSV_RX_LO_CTRL As Integer = 0
    Public pvt_RXLO_BUF_CT As Integer = 0
    Public pvt_RXLO_CT_2X As Integer = 0
    Public pvt_RXLO_CT_4X As Integer = 0
    Public pvt_RXLO_BG_PT As Integer = 0
    Public pvt_RXLO_SEL As Integer = 0
#End Region

#Region "reg_rxlo_bias"
    Public pvt_RXLO_BIAS_BUF As Integer = 0
    Public pvt_RXLO_BIAS_BUF_10G As Integer = 0
    Public pvt_RXLO_BIAS_2X As Integer = 0
    Public pvt_RXLO_BIAS_4X As Integer = 0
#End Region

#Region "reg_rxlo_spare"
    Public pvt_RSV_RX_LO_SPARE As Integer = 0
#End Region
#Region "OTP data read values"
    ' These are the data values returned by a read refresh of the 
    ' otp_1 through otp_16 registers
    Public pvt_DATA_OTP_1 As Integer = 0
    Public pvt_DATA_OTP_2 As Integer = 0
    Public pvt_DATA_OTP_3 As Integer = 0
    Public pvt_DATA_OTP_4 As Integer = 0
    Public pvt_DATA_OTP_5 As Integer = 0
    Public pvt_DATA_OTP_6 As Integer = 0
    Public pvt_DATA_OTP_7 As Integer = 0
    Public pvt_DATA_OTP_8 As Integer = 0
    Public pvt_DATA_OTP_9 As Integer = 0
    Public pvt_DATA_OTP_10 As Integer = 0
    Public pvt_DATA_OTP_11 As Integer = 0
    Public pvt_DATA_OTP_12 As Integer = 0
    Public pvt_DATA_OTP_13 As Integer = 0
    Public pvt_DATA_OTP_14 As Integer = 0
    Public pvt_DATA_OTP_15 As Integer = 0
    Public pvt_DATA_OTP_16 As Integer = 0
#End Region

#End Region
#End Region
#End Region
#Region "readback option"
    ' Add ability to turn off readbacks after write
    ' to avoid possible conflicts with CrossStream access.
    Public pvt_readbackEveryWrite As Boolean = False

#End Region
#Region "Regster addresses in array for bulk read and write"
#End Region
    ''' <summary>
    ''' Each entry is one of the _REG_..._ADDR field names without its leading underscore, in the
    ''' same name-sorted order, 72 in all. The position in this list is not the register address.
    ''' For example, entry 0 is REG_ADC_CLK_CTRL_ADDR, which is at address 3.
    ''' </summary>
    Private _RegPropertyNames As List(Of String) = New List(Of String) From {"REG_ADC_CLK_CTRL_ADDR",
"REG_ADC_CTRL_ADDR",
"REG_ADC_DATA_TEMP_ADDR",
"REG_ADC_DATA_TMUX_1_ADDR",
"REG_ADC_DATA_TMUX_10_ADDR",
"REG_ADC_DATA_TMUX_2_ADDR",
"REG_ADC_DATA_TMUX_3_ADDR",
"REG_ADC_DATA_TMUX_4_ADDR",
"REG_ADC_DATA_TMUX_5_ADDR",
"REG_ADC_DATA_TMUX_6_ADDR",
"REG_ADC_DATA_TMUX_7_ADDR",
"REG_ADC_DATA_TMUX_8_ADDR",
"REG_ADC_DATA_TMUX_9_ADDR",
"REG_ADC_SELECT_ADDR",
"REG_BIST_CHIP_ID_ADDR",
"REG_BIST_CRC_RESULT_ADDR",
"REG_BIST_TEST_CTRL_ADDR",
"REG_CTRL_CFG_ADDR",
"REG_CTRL_RX_MO_MEM_ACT_ADDR",
"REG_CTRL_TX_MO_MEM_ACT_ADDR",
"REG_OTP_CTRL_ADDR",
"REG_OTP_DATA_DATA_1_ADDR",
"REG_OTP_DATA_DATA_10_ADDR",
"REG_OTP_DATA_DATA_11_ADDR",
"REG_OTP_DATA_DATA_12_ADDR",
"REG_OTP_DATA_DATA_13_ADDR",
"REG_OTP_DATA_DATA_14_ADDR",
"REG_OTP_DATA_DATA_15_ADDR",
"REG_OTP_DATA_DATA_16_ADDR",
"REG_OTP_DATA_DATA_2_ADDR",
"REG_OTP_DATA_DATA_3_ADDR",
"REG_OTP_DATA_DATA_4_ADDR",
"REG_OTP_DATA_DATA_5_ADDR",
"REG_OTP_DATA_DATA_6_ADDR",
"REG_OTP_DATA_DATA_7_ADDR",
"REG_OTP_DATA_DATA_8_ADDR",
"REG_OTP_DATA_DATA_9_ADDR",
"REG_OTP_PROG_ADDR",
"REG_PCM_CTRL_ADDR",
"REG_PCM_DATA_1_ADDR",
"REG_PCM_DATA_2_ADDR",
"REG_PCM_DATA_3_ADDR",
"REG_PCM_DATA_4_ADDR",
"REG_RXLO_BIAS_ADDR",
"REG_RXLO_CTRL_ADDR",
"REG_RXLO_SPARE_ADDR",
"REG_RX_BIAS1_ADDR",
"REG_RX_BIAS2_ADDR",
"REG_RX_FE_SET_ADDR",
"REG_RX_LO_ICAL_ADDR",
"REG_RX_LO_QCAL_ADDR",
"REG_RX_LO_VCM_ADDR",
"REG_RX_MXR_CAL_ADDR",
"REG_RX_PPF_ADDR",
"REG_RX_SPARE_ADDR",
"REG_RX_VGA_SET_ADDR",
"REG_TRX_ENABLE_ADDR",
"REG_TRX_SPARE_ADDR",
"REG_TRX_WARMUP_ADDR",
"REG_TXLO_BIAS_ADDR",
"REG_TXLO_CTRL_ADDR",
"REG_TXLO_SPARE_ADDR",
"REG_TX_BIAS1_ADDR",
"REG_TX_BIAS2_ADDR",
"REG_TX_FE_SET_ADDR",
"REG_TX_LO_ICAL_ADDR",
"REG_TX_LO_QCAL_ADDR",
"REG_TX_LO_VCM_ADDR",
"REG_TX_MXR_CAL_ADDR",
"REG_TX_PPF_ADDR",
"REG_TX_SPARE_ADDR",
"REG_TX_VGA_SET_ADDR"}

#Region "settingsFilefields"
    ''' <summary>
    ''' Each entry is a pvt_ field name with the "pvt_" prefix dropped, listed in the same order the
    ''' fields are declared. Only chip register fields appear. pvt_device, the GPIO levels, the
    ''' clock frequencies, pvt_readbackEveryWrite and the pvt_DATA_OTP_n values have no entry. A new
    ''' register field needs an entry spelled exactly like its name, placed at its declaration
    ''' position, to keep the two in step.
    ''' </summary>
    Private settingsFileFields As List(Of String) = New List(Of String) From {"SCAN_MODE",
"TX_EN",
"RX_EN",
"LO_EN",
"RSV_CFG",
"PTADJ",
"PTAT_STATE",
"VBG_SEL",
"BIAS_EN",
"RSV_TX_MO_MEM_ACT",
"TX_ACT_LUT_MODE",
"TX_ACT_LUT_ADD",
"RSV_RX_MO_MEM_ACT",
"RX_ACT_LUT_MODE",
"RX_ACT_LUT_ADD",
"BASE_CLK_CTRL",
"ADC_CLK_HIGH",
"ADC_CLK_LOW",
"OSC_EN",
"TEST_MUX10",
"TEST_MUX9",
"TEST_MUX8",
"TEST_MUX7",
"TEST_MUX6",
"TEST_MUX5",
"TEST_MUX4",
"TEST_MUX3",
"TEST_MUX2",
"TEST_MUX1",
"TEMP",
"RSV_CTRL",
"OSC_FREQ",
"AOUT_SEL",
"AOUT_EN",
"TD_LSB",
"CHOPPER_EN",
"ADC_I_X2",
"RSV_DATA_TEMP",
"ADC_DONE_TEMP",
"DATA_TEMP",
"RSV_TMUX_1",
"ADC_DONE_TMUX_1",
"DATA_TMUX_1",
"RSV_TMUX_2",
"ADC_DONE_TMUX_2",
"DATA_TMUX_2",
"RSV_TMUX_3",
"ADC_DONE_TMUX_3",
"DATA_TMUX_3",
"RSV_TMUX_4",
"ADC_DONE_TMUX_4",
"DATA_TMUX_4",
"RSV_TMUX_5",
"ADC_DONE_TMUX_5",
"DATA_TMUX_5",
"RSV_TMUX_6",
"ADC_DONE_TMUX_6",
"DATA_TMUX_6",
"RSV_TMUX_7",
"ADC_DONE_TMUX_7",
"DATA_TMUX_7",
"RSV_TMUX_8",
"ADC_DONE_TMUX_8",
"DATA_TMUX_8",
"RSV_TMUX_9",
"ADC_DONE_TMUX_9",
"DATA_TMUX_9",
"RSV_TMUX_10",
"ADC_DONE_TMUX_10",
"DATA_TMUX_10",
"CRC_RESULT_MSB",
"SRAM_DONE",
"SRAM_ERR",
"RSV_TEST_CTRL",
"SRAM_CRC",
"SRAM_BIST",
"SRAM_INIT",
"CRC_RESULT_LSB",
"ID_FREQ",
"ID_MAJOR_REV",
"ID_METAL_REV",
"RSV_PCM_CTRL",
"PCM_CLK_DIV",
"PCM_CH_SEL",
"PCM_START",
"PCM_DATA_1",
"PCM_DATA_2",
"PCM_DATA_3",
"PCM_DATA_4",
"TX_BIAS_EN",
"TX_PA_EN",
"TX_DRV_EN",
"TX_MXR_EN",
"TX_LODRV_EN",
"TXVGA_EN",
"RX_BIAS_EN",
"RX_LNA1_EN",
"RX_LNA2_EN",
"RX_MXR_EN",
"RX_LODRV_EN",
"RXVGA_EN",
"TX_BIAS_WU_EN",
"TX_PA_WU_EN",
"TX_DRV_WU_EN",
"TX_MXR_WU_EN",
"TX_LODRV_WU_EN",
"TXVGA_WU_EN",
"RX_BIAS_WU_EN",
"RX_LNA1_WU_EN",
"RX_LNA2_WU_EN",
"RX_MXR_WU_EN",
"RX_LODRV_WU_EN",
"RXVGA_WU_EN",
"TX_LODRV_CTUNE",
"TX_LODRV_TAIL_IBIAS",
"TX_LODRV_TAIL_QBIAS",
"RSV_OTP_CTRL",
"OTP_ADDRESS",
"OTP_PROG",
"OTP_POR",
"OTP_CUR",
"OTP_READ",
"OTP_EN",
"RSV_PROG",
"OTP_PROG_DATA",
"TXVGA2_CTRL",
"TXVGA1_CTRL",
"TXVGA2_AUX",
"TXVGA1_AUX",
"TXVGA_SW_3P5",
"TXVGA_SW_0P25",
"RSV_TX_FE_SET",
"TX_RFVGA_CTRL",
"TXVGA2_BIAS",
"TXVGA1_BIAS",
"TX_PA_BIAS_R",
"TX_RFVGA_BIAS",
"TX_SW_BIAS",
"TX_RFVGA_RDAMP",
"TX_CH_BIAS",
"TX_PA_BG_PT",
"TX_PA_CASC_BIAS",
"TX_DRV_BIAS",
"TX_PA_BIAS",
"TXVGA_SPARE",
"TX_PPF_I",
"TX_PPF_Q",
"TX_MXR_SPARE",
"TX_MXR_TAIL_IBIAS",
"TX_MXR_TAIL_QBIAS",
"TXVGA_BIAS",
"TX_MXR_DIFF_IBIAS",
"TX_MXR_BIAS",
"TX_MXR_DIFF_QBIAS",
"TX_LODRV_BIAS",
"TX_LO_VCM_CMN",
"TX_LO_VCM_I",
"TX_LO_VCM_Q",
"TX_DRV_BG_PT",
"TX_PA_CASC_CAP",
"TX_PA_OUT_MATCH",
"TX_DRV_INTER_MATCH",
"TX_DRV_IN_MATCH",
"TX_DRV_CASC_BIAS",
"RSV_TX_LO_CTRL",
"TXLO_CT_BUF",
"TXLO_CT_2X",
"TXLO_CT_4X",
"TXLO_BG_PT",
"TXLO_SEL",
"TXLO_BIAS_BUF",
"TXLO_BIAS_BUF_10G",
"TXLO_BIAS_2X",
"TXLO_BIAS_4X",
"RSV_TXLO_SPARE",
"RXVGA2_CTRL",
"RXVGA1_CTRL",
"RXVGA2_AUX",
"RXVGA1_AUX",
"RXVGA_SW_3P5",
"RXVGA_SW_0P25",
"RX_LNA1_CTRL",
"RX_LNA2_CTRL",
"RXVGA2_BIAS",
"RXVGA1_BIAS",
"RXVGA0_BIAS",
"RXVGA_BIAS",
"RX_SW_BIAS",
"RX_LNA1_BIAS",
"RX_LNA2_BIAS",
"RX_MXR_BIAS",
"RX_LODRV_TAIL_IBIAS",
"RX_LODRV_TAIL_QBIAS",
"RX_LNA2_RTUNE",
"RX_LNA1_RTUNE",
"RX_PPF_I",
"RX_PPF_Q",
"RSV_RX_MXR_CAL",
"RX_LNA1_CASC_BIAS",
"RX_LODRV_CTUNE",
"RX_MIX_RTUNE_I",
"RX_MIX_RTUNE_Q",
"RSV_RX_LO_ICAL",
"RX_LNA2_CASC_BIAS",
"RX_MXR_DIFF_IBIAS",
"RSV_RX_LO_QCAL",
"RX_MXR_DIFF_QBIAS",
"RSV_RX_LO_VCM",
"RX_LO_RDAC_ICTRL",
"RX_LO_VCM_CMN",
"RX_LO_VCM_I",
"RX_LO_VCM_Q",
"RSV_RX_SPARE",
"RX_CH_BIAS",
"RSV_RX_LO_CTRL",
"RXLO_BUF_CT",
"RXLO_CT_2X",
"RXLO_CT_4X",
"RXLO_BG_PT",
"RXLO_SEL",
"RXLO_BIAS_BUF",
"RXLO_BIAS_BUF_10G",
"RXLO_BIAS_2X",
"RXLO_BIAS_4X",
"RSV_RX_LO_SPARE"}

#End Region
End Class
