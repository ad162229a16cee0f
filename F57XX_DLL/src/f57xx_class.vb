' Resets this partial class's per-device fields to a known starting set, by one of two routes.
' setDeviceDefaultsGeneric and setDeviceDefaultsHardwareDefaults assign constants written directly
' in the code. The five variant methods instead walk the name-to-UShort pairs returned by the
' matching getDeviceDefaults function and write each value into the field of that name, using
' reflection on the Type held in meType. FieldInfo.SetValue writes the field itself, so that route
' runs no property setter code. None of the methods here performs I/O; each only changes fields of
' this object.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Reflection

Partial Public Class f57xx
    Implements INotifyPropertyChanged


    ''' <summary>
    ''' Writes a fixed constant into each named field, one plain assignment per line, so the result
    ''' does not depend on what any of these fields held before. Fields not named here keep their
    ''' current values.
    ''' </summary>
    Public Sub setDeviceDefaultsGeneric()
        'set the generic defaults for F5728
        pvt_SCAN_MODE = 0
        ' TX_EN, RX_EN and LO_EN start at 0, while the per-block enables from TX_BIAS_EN onward
        ' start at 1. The two groups are separate fields, so changing one group here does not
        ' change the other.
        pvt_TX_EN = 0
        pvt_RX_EN = 0
        pvt_LO_EN = 0
        pvt_RSV_CFG = 0
        ' In this first group only three fields are non-zero: PTADJ is 4, and VBG_SEL and BIAS_EN
        ' are 1 each.
        pvt_PTADJ = 4
        pvt_PTAT_STATE = 0
        pvt_VBG_SEL = 1
        pvt_BIAS_EN = 1
        pvt_RSV_TX_MO_MEM_ACT = 0
        pvt_TX_ACT_LUT_MODE = 0
        pvt_TX_ACT_LUT_ADD = 0
        pvt_RSV_RX_MO_MEM_ACT = 0
        pvt_RX_ACT_LUT_MODE = 0
        pvt_RX_ACT_LUT_ADD = 0
        pvt_BASE_CLK_CTRL = 11
        pvt_ADC_CLK_HIGH = 3
        pvt_ADC_CLK_LOW = 0
        pvt_OSC_EN = 0
        ' The ten test mux fields are assigned from 10 down to 1, and all start at 0.
        pvt_TEST_MUX10 = 0
        pvt_TEST_MUX9 = 0
        pvt_TEST_MUX8 = 0
        pvt_TEST_MUX7 = 0
        pvt_TEST_MUX6 = 0
        pvt_TEST_MUX5 = 0
        pvt_TEST_MUX4 = 0
        pvt_TEST_MUX3 = 0
        pvt_TEST_MUX2 = 0
        pvt_TEST_MUX1 = 0
        pvt_TEMP = 0
        pvt_RSV_CTRL = 0
        pvt_OSC_FREQ = 0
        pvt_AOUT_SEL = 0
        pvt_AOUT_EN = 0
        pvt_TD_LSB = 0
        pvt_CHOPPER_EN = 0
        pvt_ADC_I_X2 = 0
        ' TEMP and each of TMUX_1 through TMUX_10 have a reserved field, a done field and a data
        ' field. All thirty-three of these fields are set to 0.
        pvt_RSV_DATA_TEMP = 0
        pvt_ADC_DONE_TEMP = 0
        pvt_DATA_TEMP = 0
        pvt_RSV_TMUX_1 = 0
        pvt_ADC_DONE_TMUX_1 = 0
        pvt_DATA_TMUX_1 = 0
        pvt_RSV_TMUX_2 = 0
        pvt_ADC_DONE_TMUX_2 = 0
        pvt_DATA_TMUX_2 = 0
        pvt_RSV_TMUX_3 = 0
        pvt_ADC_DONE_TMUX_3 = 0
        pvt_DATA_TMUX_3 = 0
        pvt_RSV_TMUX_4 = 0
        pvt_ADC_DONE_TMUX_4 = 0
        pvt_DATA_TMUX_4 = 0
        pvt_RSV_TMUX_5 = 0
        pvt_ADC_DONE_TMUX_5 = 0
        pvt_DATA_TMUX_5 = 0
        pvt_RSV_TMUX_6 = 0
        pvt_ADC_DONE_TMUX_6 = 0
        pvt_DATA_TMUX_6 = 0
        pvt_RSV_TMUX_7 = 0
        pvt_ADC_DONE_TMUX_7 = 0
        pvt_DATA_TMUX_7 = 0
        pvt_RSV_TMUX_8 = 0
        pvt_ADC_DONE_TMUX_8 = 0
        pvt_DATA_TMUX_8 = 0
        pvt_RSV_TMUX_9 = 0
        pvt_ADC_DONE_TMUX_9 = 0
        pvt_DATA_TMUX_9 = 0
        pvt_RSV_TMUX_10 = 0
        pvt_ADC_DONE_TMUX_10 = 0
        pvt_DATA_TMUX_10 = 0
        ' In this block only CRC_RESULT_MSB (15) and CRC_RESULT_LSB (255) are non-zero; the SRAM
        ' fields between them all start at 0.
        pvt_CRC_RESULT_MSB = 15
        pvt_SRAM_DONE = 0
        pvt_SRAM_ERR = 0
        pvt_RSV_TEST_CTRL = 0
        pvt_SRAM_CRC = 0
        pvt_SRAM_BIST = 0
        pvt_SRAM_INIT = 0
        pvt_CRC_RESULT_LSB = 255
        pvt_ID_FREQ = 0
        pvt_ID_MAJOR_REV = 0
        pvt_ID_METAL_REV = 0
        pvt_RSV_PCM_CTRL = 0
        ' PCM_CLK_DIV, at 8, is the only non-zero field in the PCM group; the channel select,
        ' start and the four data fields are 0.
        pvt_PCM_CLK_DIV = 8
        pvt_PCM_CH_SEL = 0
        pvt_PCM_START = 0
        pvt_PCM_DATA_1 = 0
        pvt_PCM_DATA_2 = 0
        pvt_PCM_DATA_3 = 0
        pvt_PCM_DATA_4 = 0
        ' All twelve block enables, six TX and six RX, are set to 1. Among the twelve wake-up
        ' enables that follow, only TX_BIAS_WU_EN and RX_BIAS_WU_EN are 1.
        pvt_TX_BIAS_EN = 1
        pvt_TX_PA_EN = 1
        pvt_TX_DRV_EN = 1
        pvt_TX_MXR_EN = 1
        pvt_TX_LODRV_EN = 1
        pvt_TXVGA_EN = 1
        pvt_RX_BIAS_EN = 1
        pvt_RX_LNA1_EN = 1
        pvt_RX_LNA2_EN = 1
        pvt_RX_MXR_EN = 1
        pvt_RX_LODRV_EN = 1
        pvt_RXVGA_EN = 1
        pvt_TX_BIAS_WU_EN = 1
        pvt_TX_PA_WU_EN = 0
        pvt_TX_DRV_WU_EN = 0
        pvt_TX_MXR_WU_EN = 0
        pvt_TX_LODRV_WU_EN = 0
        pvt_TXVGA_WU_EN = 0
        pvt_RX_BIAS_WU_EN = 1
        pvt_RX_LNA1_WU_EN = 0
        pvt_RX_LNA2_WU_EN = 0
        pvt_RX_MXR_WU_EN = 0
        pvt_RX_LODRV_WU_EN = 0
        pvt_RXVGA_WU_EN = 0
        pvt_TX_LODRV_CTUNE = 0
        pvt_TX_LODRV_TAIL_IBIAS = 0
        pvt_TX_LODRV_TAIL_QBIAS = 0
        pvt_RSV_OTP_CTRL = 0
        ' Within the OTP group only OTP_POR and OTP_CUR are 1. The address, program, read, enable
        ' and program-data fields all start at 0.
        pvt_OTP_ADDRESS = 0
        pvt_OTP_PROG = 0
        pvt_OTP_POR = 1
        pvt_OTP_CUR = 1
        pvt_OTP_READ = 0
        pvt_OTP_EN = 0
        pvt_RSV_PROG = 0
        pvt_OTP_PROG_DATA = 0
        pvt_TXVGA2_CTRL = 0
        pvt_TXVGA1_CTRL = 0
        pvt_TXVGA2_AUX = 0
        pvt_TXVGA1_AUX = 0
        pvt_TXVGA_SW_3P5 = 0
        pvt_TXVGA_SW_0P25 = 0
        pvt_RSV_TX_FE_SET = 0
        pvt_TX_RFVGA_CTRL = 0
        pvt_TXVGA2_BIAS = 4
        pvt_TXVGA1_BIAS = 5
        pvt_TX_PA_BIAS_R = 3
        pvt_TX_RFVGA_BIAS = 0
        pvt_TX_SW_BIAS = 3
        pvt_TX_RFVGA_RDAMP = 0
        pvt_TX_CH_BIAS = 4
        pvt_TX_PA_BG_PT = 0
        pvt_TX_PA_CASC_BIAS = 4
        pvt_TX_DRV_BIAS = 8
        pvt_TX_PA_BIAS = 8
        pvt_TXVGA_SPARE = 0
        pvt_TX_PPF_I = 16
        pvt_TX_PPF_Q = 16
        pvt_TX_MXR_SPARE = 0
        pvt_TX_MXR_TAIL_IBIAS = 16
        pvt_TX_MXR_TAIL_QBIAS = 16
        pvt_TXVGA_BIAS = 0
        ' The two TX_MXR_DIFF bias fields are set to 256, and so is the RX pair further down. A
        ' constant of 256 compiles only into a type that can hold it, so these fields cannot be
        ' Byte.
        pvt_TX_MXR_DIFF_IBIAS = 256
        pvt_TX_MXR_BIAS = 3
        pvt_TX_MXR_DIFF_QBIAS = 256
        pvt_TX_LODRV_BIAS = 5
        pvt_TX_LO_VCM_CMN = 0
        pvt_TX_LO_VCM_I = 8
        pvt_TX_LO_VCM_Q = 8
        pvt_TX_DRV_BG_PT = 1
        pvt_TX_PA_CASC_CAP = 2
        pvt_TX_PA_OUT_MATCH = 0
        pvt_TX_DRV_INTER_MATCH = 1
        pvt_TX_DRV_IN_MATCH = 1
        pvt_TX_DRV_CASC_BIAS = 4
        pvt_RSV_TX_LO_CTRL = 0
        ' The TX LO group and the RX LO group below receive the same values entry for entry: 4, 4,
        ' 4 for the three CT fields, 1 for BG_PT, 0 for SEL, 2 and 2 for the two buffer biases, 4
        ' and 4 for the 2X and 4X biases, and 0 for the spare.
        pvt_TXLO_CT_BUF = 4
        pvt_TXLO_CT_2X = 4
        pvt_TXLO_CT_4X = 4
        pvt_TXLO_BG_PT = 1
        pvt_TXLO_SEL = 0
        pvt_TXLO_BIAS_BUF = 2
        pvt_TXLO_BIAS_BUF_10G = 2
        pvt_TXLO_BIAS_2X = 4
        pvt_TXLO_BIAS_4X = 4
        pvt_RSV_TXLO_SPARE = 0
        pvt_RXVGA2_CTRL = 0
        pvt_RXVGA1_CTRL = 0
        pvt_RXVGA2_AUX = 0
        pvt_RXVGA1_AUX = 0
        pvt_RXVGA_SW_3P5 = 0
        pvt_RXVGA_SW_0P25 = 0
        pvt_RX_LNA1_CTRL = 0
        pvt_RX_LNA2_CTRL = 0
        pvt_RXVGA2_BIAS = 4
        pvt_RXVGA1_BIAS = 5
        pvt_RXVGA0_BIAS = 4
        pvt_RXVGA_BIAS = 4
        pvt_RX_SW_BIAS = 4
        pvt_RX_LNA1_BIAS = 4
        pvt_RX_LNA2_BIAS = 4
        pvt_RX_MXR_BIAS = 4
        pvt_RX_LODRV_TAIL_IBIAS = 4
        pvt_RX_LODRV_TAIL_QBIAS = 4
        pvt_RX_LNA2_RTUNE = 0
        pvt_RX_LNA1_RTUNE = 0
        pvt_RX_PPF_I = 16
        pvt_RX_PPF_Q = 16
        pvt_RSV_RX_MXR_CAL = 0
        pvt_RX_LNA1_CASC_BIAS = 2
        pvt_RX_LODRV_CTUNE = 0
        ' RX_MIX_RTUNE_I starts at 2 and RX_MIX_RTUNE_Q starts at 0. Every other I/Q pair in this
        ' list starts with equal values, for example PPF 16/16, diff bias 256/256 and LO VCM 8/8.
        pvt_RX_MIX_RTUNE_I = 2
        pvt_RX_MIX_RTUNE_Q = 0
        pvt_RSV_RX_LO_ICAL = 0
        pvt_RX_LNA2_CASC_BIAS = 0
        pvt_RX_MXR_DIFF_IBIAS = 256
        pvt_RSV_RX_LO_QCAL = 0
        pvt_RX_MXR_DIFF_QBIAS = 256
        pvt_RSV_RX_LO_VCM = 0
        pvt_RX_LO_RDAC_ICTRL = 0
        pvt_RX_LO_VCM_CMN = 0
        pvt_RX_LO_VCM_I = 8
        pvt_RX_LO_VCM_Q = 8
        pvt_RSV_RX_SPARE = 0
        pvt_RX_CH_BIAS = 4
        pvt_RSV_RX_LO_CTRL = 0
        pvt_RXLO_BUF_CT = 4
        pvt_RXLO_CT_2X = 4
        pvt_RXLO_CT_4X = 4
        pvt_RXLO_BG_PT = 1
        pvt_RXLO_SEL = 0
        pvt_RXLO_BIAS_BUF = 2
        pvt_RXLO_BIAS_BUF_10G = 2
        pvt_RXLO_BIAS_2X = 4
        pvt_RXLO_BIAS_4X = 4
        pvt_RSV_RX_LO_SPARE = 0
        ' All sixteen DATA_OTP fields are set to 0.
        pvt_DATA_OTP_1 = 0
        pvt_DATA_OTP_2 = 0
        pvt_DATA_OTP_3 = 0
        pvt_DATA_OTP_4 = 0
        pvt_DATA_OTP_5 = 0
        pvt_DATA_OTP_6 = 0
        pvt_DATA_OTP_7 = 0
        pvt_DATA_OTP_8 = 0
        pvt_DATA_OTP_9 = 0
        pvt_DATA_OTP_10 = 0
        pvt_DATA_OTP_11 = 0
        pvt_DATA_OTP_12 = 0
        pvt_DATA_OTP_13 = 0
        pvt_DATA_OTP_14 = 0
        pvt_DATA_OTP_15 = 0
        pvt_DATA_OTP_16 = 0

    End Sub

    ''' <summary>
    ''' Assigns the same constants as setDeviceDefaultsGeneric, field for field and in the same
    ''' order. The two lists are separate code, so an edit to one list leaves the other unchanged.
    ''' </summary>
    Public Sub setDeviceDefaultsHardwareDefaults()
        'set the given device to harware defaults
        'set the generic defaults for F5728
        pvt_SCAN_MODE = 0
        pvt_TX_EN = 0
        pvt_RX_EN = 0
        pvt_LO_EN = 0
        pvt_RSV_CFG = 0
        pvt_PTADJ = 4
        pvt_PTAT_STATE = 0
        pvt_VBG_SEL = 1
        pvt_BIAS_EN = 1
        pvt_RSV_TX_MO_MEM_ACT = 0
        pvt_TX_ACT_LUT_MODE = 0
        pvt_TX_ACT_LUT_ADD = 0
        pvt_RSV_RX_MO_MEM_ACT = 0
        pvt_RX_ACT_LUT_MODE = 0
        pvt_RX_ACT_LUT_ADD = 0
        pvt_BASE_CLK_CTRL = 11
        pvt_ADC_CLK_HIGH = 3
        pvt_ADC_CLK_LOW = 0
        pvt_OSC_EN = 0
        pvt_TEST_MUX10 = 0
        pvt_TEST_MUX9 = 0
        pvt_TEST_MUX8 = 0
        pvt_TEST_MUX7 = 0
        pvt_TEST_MUX6 = 0
        pvt_TEST_MUX5 = 0
        pvt_TEST_MUX4 = 0
        pvt_TEST_MUX3 = 0
        pvt_TEST_MUX2 = 0
        pvt_TEST_MUX1 = 0
        pvt_TEMP = 0
        pvt_RSV_CTRL = 0
        pvt_OSC_FREQ = 0
        pvt_AOUT_SEL = 0
        pvt_AOUT_EN = 0
        pvt_TD_LSB = 0
        pvt_CHOPPER_EN = 0
        pvt_ADC_I_X2 = 0
        pvt_RSV_DATA_TEMP = 0
        pvt_ADC_DONE_TEMP = 0
        pvt_DATA_TEMP = 0
        pvt_RSV_TMUX_1 = 0
        pvt_ADC_DONE_TMUX_1 = 0
        pvt_DATA_TMUX_1 = 0
        pvt_RSV_TMUX_2 = 0
        pvt_ADC_DONE_TMUX_2 = 0
        pvt_DATA_TMUX_2 = 0
        pvt_RSV_TMUX_3 = 0
        pvt_ADC_DONE_TMUX_3 = 0
        pvt_DATA_TMUX_3 = 0
        pvt_RSV_TMUX_4 = 0
        pvt_ADC_DONE_TMUX_4 = 0
        pvt_DATA_TMUX_4 = 0
        pvt_RSV_TMUX_5 = 0
        pvt_ADC_DONE_TMUX_5 = 0
        pvt_DATA_TMUX_5 = 0
        pvt_RSV_TMUX_6 = 0
        pvt_ADC_DONE_TMUX_6 = 0
        pvt_DATA_TMUX_6 = 0
        pvt_RSV_TMUX_7 = 0
        pvt_ADC_DONE_TMUX_7 = 0
        pvt_DATA_TMUX_7 = 0
        pvt_RSV_TMUX_8 = 0
        pvt_ADC_DONE_TMUX_8 = 0
        pvt_DATA_TMUX_8 = 0
        pvt_RSV_TMUX_9 = 0
        pvt_ADC_DONE_TMUX_9 = 0
        pvt_DATA_TMUX_9 = 0
        pvt_RSV_TMUX_10 = 0
        pvt_ADC_DONE_TMUX_10 = 0
        pvt_DATA_TMUX_10 = 0
        pvt_CRC_RESULT_MSB = 15
        pvt_SRAM_DONE = 0
        pvt_SRAM_ERR = 0
        pvt_RSV_TEST_CTRL = 0
        pvt_SRAM_CRC = 0
        pvt_SRAM_BIST = 0
        pvt_SRAM_INIT = 0
        pvt_CRC_RESULT_LSB = 255
        pvt_ID_FREQ = 0
        pvt_ID_MAJOR_REV = 0
        pvt_ID_METAL_REV = 0
        pvt_RSV_PCM_CTRL = 0
        pvt_PCM_CLK_DIV = 8
        pvt_PCM_CH_SEL = 0
        pvt_PCM_START = 0
        pvt_PCM_DATA_1 = 0
        pvt_PCM_DATA_2 = 0
        pvt_PCM_DATA_3 = 0
        pvt_PCM_DATA_4 = 0
        pvt_TX_BIAS_EN = 1
        pvt_TX_PA_EN = 1
        pvt_TX_DRV_EN = 1
        pvt_TX_MXR_EN = 1
        pvt_TX_LODRV_EN = 1
        pvt_TXVGA_EN = 1
        pvt_RX_BIAS_EN = 1
        pvt_RX_LNA1_EN = 1
        pvt_RX_LNA2_EN = 1
        pvt_RX_MXR_EN = 1
        pvt_RX_LODRV_EN = 1
        pvt_RXVGA_EN = 1
        pvt_TX_BIAS_WU_EN = 1
        pvt_TX_PA_WU_EN = 0
        pvt_TX_DRV_WU_EN = 0
        pvt_TX_MXR_WU_EN = 0
        pvt_TX_LODRV_WU_EN = 0
        pvt_TXVGA_WU_EN = 0
        pvt_RX_BIAS_WU_EN = 1
        pvt_RX_LNA1_WU_EN = 0
        pvt_RX_LNA2_WU_EN = 0
        pvt_RX_MXR_WU_EN = 0
        pvt_RX_LODRV_WU_EN = 0
        pvt_RXVGA_WU_EN = 0
        pvt_TX_LODRV_CTUNE = 0
        pvt_TX_LODRV_TAIL_IBIAS = 0
        pvt_TX_LODRV_TAIL_QBIAS = 0
        pvt_RSV_OTP_CTRL = 0
        pvt_OTP_ADDRESS = 0
        pvt_OTP_PROG = 0
        pvt_OTP_POR = 1
        pvt_OTP_CUR = 1
        pvt_OTP_READ = 0
        pvt_OTP_EN = 0
        pvt_RSV_PROG = 0
        pvt_OTP_PROG_DATA = 0
        pvt_TXVGA2_CTRL = 0
        pvt_TXVGA1_CTRL = 0
        pvt_TXVGA2_AUX = 0
        pvt_TXVGA1_AUX = 0
        pvt_TXVGA_SW_3P5 = 0
        pvt_TXVGA_SW_0P25 = 0
        pvt_RSV_TX_FE_SET = 0
        pvt_TX_RFVGA_CTRL = 0
        pvt_TXVGA2_BIAS = 4
        pvt_TXVGA1_BIAS = 5
        pvt_TX_PA_BIAS_R = 3
        pvt_TX_RFVGA_BIAS = 0
        pvt_TX_SW_BIAS = 3
        pvt_TX_RFVGA_RDAMP = 0
        pvt_TX_CH_BIAS = 4
        pvt_TX_PA_BG_PT = 0
        pvt_TX_PA_CASC_BIAS = 4
        pvt_TX_DRV_BIAS = 8
        pvt_TX_PA_BIAS = 8
        pvt_TXVGA_SPARE = 0
        pvt_TX_PPF_I = 16
        pvt_TX_PPF_Q = 16
        pvt_TX_MXR_SPARE = 0
        pvt_TX_MXR_TAIL_IBIAS = 16
        pvt_TX_MXR_TAIL_QBIAS = 16
        pvt_TXVGA_BIAS = 0
        pvt_TX_MXR_DIFF_IBIAS = 256
        pvt_TX_MXR_BIAS = 3
        pvt_TX_MXR_DIFF_QBIAS = 256
        pvt_TX_LODRV_BIAS = 5
        pvt_TX_LO_VCM_CMN = 0
        pvt_TX_LO_VCM_I = 8
        pvt_TX_LO_VCM_Q = 8
        pvt_TX_DRV_BG_PT = 1
        pvt_TX_PA_CASC_CAP = 2
        pvt_TX_PA_OUT_MATCH = 0
        pvt_TX_DRV_INTER_MATCH = 1
        pvt_TX_DRV_IN_MATCH = 1
        pvt_TX_DRV_CASC_BIAS = 4
        pvt_RSV_TX_LO_CTRL = 0
        pvt_TXLO_CT_BUF = 4
        pvt_TXLO_CT_2X = 4
        pvt_TXLO_CT_4X = 4
        pvt_TXLO_BG_PT = 1
        pvt_TXLO_SEL = 0
        pvt_TXLO_BIAS_BUF = 2
        pvt_TXLO_BIAS_BUF_10G = 2
        pvt_TXLO_BIAS_2X = 4
        pvt_TXLO_BIAS_4X = 4
        pvt_RSV_TXLO_SPARE = 0
        pvt_RXVGA2_CTRL = 0
        pvt_RXVGA1_CTRL = 0
        pvt_RXVGA2_AUX = 0
        pvt_RXVGA1_AUX = 0
        pvt_RXVGA_SW_3P5 = 0
        pvt_RXVGA_SW_0P25 = 0
        pvt_RX_LNA1_CTRL = 0
        pvt_RX_LNA2_CTRL = 0
        pvt_RXVGA2_BIAS = 4
        pvt_RXVGA1_BIAS = 5
        pvt_RXVGA0_BIAS = 4
        pvt_RXVGA_BIAS = 4
        pvt_RX_SW_BIAS = 4
        pvt_RX_LNA1_BIAS = 4
        pvt_RX_LNA2_BIAS = 4
        pvt_RX_MXR_BIAS = 4
        pvt_RX_LODRV_TAIL_IBIAS = 4
        pvt_RX_LODRV_TAIL_QBIAS = 4
        pvt_RX_LNA2_RTUNE = 0
        pvt_RX_LNA1_RTUNE = 0
        pvt_RX_PPF_I = 16
        pvt_RX_PPF_Q = 16
        pvt_RSV_RX_MXR_CAL = 0
        pvt_RX_LNA1_CASC_BIAS = 2
        pvt_RX_LODRV_CTUNE = 0
        pvt_RX_MIX_RTUNE_I = 2
        pvt_RX_MIX_RTUNE_Q = 0
        pvt_RSV_RX_LO_ICAL = 0
        pvt_RX_LNA2_CASC_BIAS = 0
        pvt_RX_MXR_DIFF_IBIAS = 256
        pvt_RSV_RX_LO_QCAL = 0
        pvt_RX_MXR_DIFF_QBIAS = 256
        pvt_RSV_RX_LO_VCM = 0
        pvt_RX_LO_RDAC_ICTRL = 0
        pvt_RX_LO_VCM_CMN = 0
        pvt_RX_LO_VCM_I = 8
        pvt_RX_LO_VCM_Q = 8
        pvt_RSV_RX_SPARE = 0
        pvt_RX_CH_BIAS = 4
        pvt_RSV_RX_LO_CTRL = 0
        pvt_RXLO_BUF_CT = 4
        pvt_RXLO_CT_2X = 4
        pvt_RXLO_CT_4X = 4
        pvt_RXLO_BG_PT = 1
        pvt_RXLO_SEL = 0
        pvt_RXLO_BIAS_BUF = 2
        pvt_RXLO_BIAS_BUF_10G = 2
        pvt_RXLO_BIAS_2X = 4
        pvt_RXLO_BIAS_4X = 4
        pvt_RSV_RX_LO_SPARE = 0
        pvt_DATA_OTP_1 = 0
        pvt_DATA_OTP_2 = 0
        pvt_DATA_OTP_3 = 0
        pvt_DATA_OTP_4 = 0
        pvt_DATA_OTP_5 = 0
        pvt_DATA_OTP_6 = 0
        pvt_DATA_OTP_7 = 0
        pvt_DATA_OTP_8 = 0
        pvt_DATA_OTP_9 = 0
        pvt_DATA_OTP_10 = 0
        pvt_DATA_OTP_11 = 0
        pvt_DATA_OTP_12 = 0
        pvt_DATA_OTP_13 = 0
        pvt_DATA_OTP_14 = 0
        pvt_DATA_OTP_15 = 0
        pvt_DATA_OTP_16 = 0
    End Sub


    ''' <summary>
    ''' Applies a variant's defaults as data rather than code: each pair from
    ''' getDeviceDefaultsF5728ZH gives a field name and the UShort to store in it. Fields the pairs
    ''' do not name keep their current values. For example, after setDeviceDefaultsGeneric, only the
    ''' fields this list names end up different.
    ''' </summary>
    Public Sub setDeviceDefaultsF5728ZH()
        'Define custom Sub
        For Each item As KeyValuePair(Of String, UShort) In getDeviceDefaultsF5728ZH()
            'Does the propperty name really exist?
            Dim property_info As FieldInfo = meType.GetField(item.Key, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            ' GetField with these flags finds instance fields of any access level by exact,
            ' case-sensitive name. Static fields and properties are not matched, so such names
            ' reach the exception below. SetValue receives the UShort boxed as an Object and
            ' throws if the field's type cannot accept it. Entries are written as they are
            ' enumerated, so a failure stops the loop after earlier entries have already been
            ' written, leaving the object partly updated.
            If Not IsNothing(property_info) Then
                'The field does exist.
                property_info.SetValue(Me, item.Value)
            Else
                'This never happens unless internal script is incorrect.
                Throw New Exception($"Unknown field name '{item.Key} in DUT Class default values")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same loop as setDeviceDefaultsF5728ZH, fed by getDeviceDefaultsF5728ZI; only the source of
    ''' the name/value pairs differs.
    ''' </summary>
    Public Sub setDeviceDefaultsF5728ZI()
        'Define custom Sub
        For Each item As KeyValuePair(Of String, UShort) In getDeviceDefaultsF5728ZI()
            'Does the propperty name really exist?
            Dim property_info As FieldInfo = meType.GetField(item.Key, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            ' The same lookup rules apply here, and a failing entry leaves the same partial update
            ' as in setDeviceDefaultsF5728ZH.
            If Not IsNothing(property_info) Then
                'The field does exist.
                property_info.SetValue(Me, item.Value)
            Else
                'This never happens unless internal script is incorrect.
                Throw New Exception($"Unknown field name '{item.Key} in DUT Class default values")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same loop as setDeviceDefaultsF5728ZH, with the pairs taken from getDeviceDefaultsF5728ZJ.
    ''' </summary>
    Public Sub setDeviceDefaultsF5728ZJ()
        'Define custom Sub
        For Each item As KeyValuePair(Of String, UShort) In getDeviceDefaultsF5728ZJ()
            'Does the propperty name really exist?
            Dim property_info As FieldInfo = meType.GetField(item.Key, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            ' An unknown name throws only after earlier pairs from getDeviceDefaultsF5728ZJ have
            ' already been written.
            If Not IsNothing(property_info) Then
                'The field does exist.
                property_info.SetValue(Me, item.Value)
            Else
                'This never happens unless internal script is incorrect.
                Throw New Exception($"Unknown field name '{item.Key} in DUT Class default values")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same loop as setDeviceDefaultsF5728ZH, with the pairs taken from getDeviceDefaultsF5728ZK.
    ''' </summary>
    Public Sub setDeviceDefaultsF5728ZK()
        'Define custom Sub
        For Each item As KeyValuePair(Of String, UShort) In getDeviceDefaultsF5728ZK()
            'Does the propperty name really exist?
            Dim property_info As FieldInfo = meType.GetField(item.Key, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            ' Lookup is case-sensitive and limited to instance fields, the same as in the other
            ' variant methods.
            If Not IsNothing(property_info) Then
                'The field does exist.
                property_info.SetValue(Me, item.Value)
            Else
                'This never happens unless internal script is incorrect.
                Throw New Exception($"Unknown field name '{item.Key} in DUT Class default values")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same loop as setDeviceDefaultsF5728ZH, with the pairs taken from getDeviceDefaultsF5728ZL.
    ''' </summary>
    Public Sub setDeviceDefaultsF5728ZL()
        'Define custom Sub
        For Each item As KeyValuePair(Of String, UShort) In getDeviceDefaultsF5728ZL()
            'Does the propperty name really exist?
            Dim property_info As FieldInfo = meType.GetField(item.Key, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            ' An unknown name throws only after earlier pairs from getDeviceDefaultsF5728ZL have
            ' already been written.
            If Not IsNothing(property_info) Then
                'The field does exist.
                property_info.SetValue(Me, item.Value)
            Else
                'This never happens unless internal script is incorrect.
                Throw New Exception($"Unknown field name '{item.Key} in DUT Class default values")
            End If
        Next
    End Sub

End Class
