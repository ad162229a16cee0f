' Reads the chip's control and data registers and unpacks each one into the class's private
' backing fields. Each read method gets a register address from an instance property named
' REG_..._ADDR through reflection on meType, so meType must be set before any call. It then looks
' up the target fields by name, reads the register once with readRegister, and masks and shifts
' every bit field into a UShort stored with FieldInfo.SetValue. Writing fields directly runs no
' property setters, and nothing here raises PropertyChanged. The methods that take a channel build
' their member names from that number.
Imports System.ComponentModel
Imports System.Reflection

Partial Public Class f57xx
    Implements INotifyPropertyChanged
    Public Sub read_ADC_CTRL()
        ' The property value comes back as Object and is narrowed implicitly to Byte. A value
        ' above 255 throws an overflow exception, and a missing property makes GetProperty return
        ' Nothing, so the GetValue call throws NullReferenceException.
        Dim l_REG_ADC_CTRL_ADDR As Byte = meType.GetProperty("REG_ADC_CTRL_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        ' Fields are looked up before the register is read. A misspelled name still yields Nothing
        ' here, and it fails only at its own SetValue, after the read and after any fields set
        ' earlier in the method.
        Dim l_pvt_ADC_I_X2 As FieldInfo = meType.GetField("pvt_ADC_I_X2", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_AOUT_EN As FieldInfo = meType.GetField("pvt_AOUT_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_AOUT_SEL As FieldInfo = meType.GetField("pvt_AOUT_SEL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_CHOPPER_EN As FieldInfo = meType.GetField("pvt_CHOPPER_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_OSC_FREQ As FieldInfo = meType.GetField("pvt_OSC_FREQ", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_CTRL As FieldInfo = meType.GetField("pvt_RSV_CTRL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TD_LSB As FieldInfo = meType.GetField("pvt_TD_LSB", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        ' The register is read once and every field below is cut from this one value, so all the
        ' fields reflect the same sample. Every read method in this class passes True as the
        ' second argument.
        registerValue = readRegister(l_REG_ADC_CTRL_ADDR, True)

        ' The fields tile bits 0 to 11: ADC_I_X2 is bit 0, CHOPPER_EN bit 1, TD_LSB bit 2, AOUT_EN
        ' bit 3, AOUT_SEL bits 4-5, OSC_FREQ bits 6-7 and RSV_CTRL bits 8-11. For example, &H2F5
        ' gives 1, 0, 1, 0, 3, 3 and 2.
        l_pvt_ADC_I_X2.SetValue(Me, CUShort((registerValue And &H1) >> 0))
        l_pvt_AOUT_EN.SetValue(Me, CUShort((registerValue And &H8) >> 3))
        l_pvt_AOUT_SEL.SetValue(Me, CUShort((registerValue And &H30) >> 4))
        l_pvt_CHOPPER_EN.SetValue(Me, CUShort((registerValue And &H2) >> 1))
        l_pvt_OSC_FREQ.SetValue(Me, CUShort((registerValue And &HC0) >> 6))
        l_pvt_RSV_CTRL.SetValue(Me, CUShort((registerValue And &HF00) >> 8))
        l_pvt_TD_LSB.SetValue(Me, CUShort((registerValue And &H4) >> 2))

    End Sub

    ''' <summary>
    ''' Reads a 10-bit temperature sample with its done flag. A caller can use ADC_DONE_TEMP to tell
    ''' whether DATA_TEMP holds a finished conversion.
    ''' </summary>
    Public Sub read_ADC_DATA_TEMP()
        Dim l_REG_ADC_DATA_TEMP_ADDR As Byte = meType.GetProperty("REG_ADC_DATA_TEMP_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_ADC_DONE_TEMP As FieldInfo = meType.GetField("pvt_ADC_DONE_TEMP", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_DATA_TEMP As FieldInfo = meType.GetField("pvt_DATA_TEMP", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_DATA_TEMP As FieldInfo = meType.GetField("pvt_RSV_DATA_TEMP", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_ADC_DATA_TEMP_ADDR, True)

        ' The layout is DATA_TEMP in bits 0-9 (0 to 1023), ADC_DONE_TEMP in bit 10 and
        ' RSV_DATA_TEMP in bit 11. For example, &H7FF gives DATA 1023, DONE 1 and RSV 0.
        l_pvt_ADC_DONE_TEMP.SetValue(Me, CUShort((registerValue And &H400) >> 10))
        l_pvt_DATA_TEMP.SetValue(Me, CUShort((registerValue And &H3FF) >> 0))
        l_pvt_RSV_DATA_TEMP.SetValue(Me, CUShort((registerValue And &H800) >> 11))

    End Sub

    ''' <summary>
    ''' The channel is formatted as plain decimal digits. Channel 3 looks up
    ''' REG_ADC_DATA_TMUX_3_ADDR, pvt_ADC_DONE_TMUX_3, pvt_DATA_TMUX_3 and pvt_RSV_TMUX_3, so any
    ''' channel without all four members fails. The method never assigns to the ByRef channel, so
    ''' the caller's value is unchanged.
    ''' </summary>
    Public Sub read_ADC_DATA_TMUX(ByRef channel As Byte)
        Dim l_REG_ADC_DATA_TMUX_N_ADDR As Byte = meType.GetProperty($"REG_ADC_DATA_TMUX_{channel}_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_ADC_DONE_TMUX_N As FieldInfo = meType.GetField($"pvt_ADC_DONE_TMUX_{channel}", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_DATA_TMUX_N As FieldInfo = meType.GetField($"pvt_DATA_TMUX_{channel}", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_TMUX_N As FieldInfo = meType.GetField($"pvt_RSV_TMUX_{channel}", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_ADC_DATA_TMUX_N_ADDR, True)

        ' Data and done bits match read_ADC_DATA_TEMP, but the reserved mask here is &HF800. That
        ' takes bits 11-15, so RSV_TMUX can range from 0 to 31, where RSV_DATA_TEMP is a single
        ' bit.
        l_pvt_ADC_DONE_TMUX_N.SetValue(Me, CUShort((registerValue And &H400) >> 10))
        l_pvt_DATA_TMUX_N.SetValue(Me, CUShort((registerValue And &H3FF) >> 0))
        l_pvt_RSV_TMUX_N.SetValue(Me, CUShort((registerValue And &HF800) >> 11))
    End Sub

    ''' <summary>
    ''' Unpacks twelve single-bit flags, one per bit from 0 to 11.
    ''' </summary>
    Public Sub read_ADC_SELECT()
        Dim l_REG_ADC_SELECT_ADDR As Byte = meType.GetProperty("REG_ADC_SELECT_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_OSC_EN As FieldInfo = meType.GetField("pvt_OSC_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEMP As FieldInfo = meType.GetField("pvt_TEMP", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX1 As FieldInfo = meType.GetField("pvt_TEST_MUX1", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX10 As FieldInfo = meType.GetField("pvt_TEST_MUX10", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX2 As FieldInfo = meType.GetField("pvt_TEST_MUX2", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX3 As FieldInfo = meType.GetField("pvt_TEST_MUX3", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX4 As FieldInfo = meType.GetField("pvt_TEST_MUX4", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX5 As FieldInfo = meType.GetField("pvt_TEST_MUX5", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX6 As FieldInfo = meType.GetField("pvt_TEST_MUX6", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX7 As FieldInfo = meType.GetField("pvt_TEST_MUX7", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX8 As FieldInfo = meType.GetField("pvt_TEST_MUX8", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TEST_MUX9 As FieldInfo = meType.GetField("pvt_TEST_MUX9", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_ADC_SELECT_ADDR, True)

        ' TEMP is bit 0, TEST_MUXn is bit n for n = 1 to 10, and OSC_EN is bit 11. For example,
        ' &H805 sets OSC_EN, TEMP and TEST_MUX2 to 1 and every other flag to 0. The assignment
        ' order follows the field names, not the bit order.
        l_pvt_OSC_EN.SetValue(Me, CUShort((registerValue And &H800) >> 11))
        l_pvt_TEMP.SetValue(Me, CUShort((registerValue And &H1) >> 0))
        l_pvt_TEST_MUX1.SetValue(Me, CUShort((registerValue And &H2) >> 1))
        l_pvt_TEST_MUX10.SetValue(Me, CUShort((registerValue And &H400) >> 10))
        l_pvt_TEST_MUX2.SetValue(Me, CUShort((registerValue And &H4) >> 2))
        l_pvt_TEST_MUX3.SetValue(Me, CUShort((registerValue And &H8) >> 3))
        l_pvt_TEST_MUX4.SetValue(Me, CUShort((registerValue And &H10) >> 4))
        l_pvt_TEST_MUX5.SetValue(Me, CUShort((registerValue And &H20) >> 5))
        l_pvt_TEST_MUX6.SetValue(Me, CUShort((registerValue And &H40) >> 6))
        l_pvt_TEST_MUX7.SetValue(Me, CUShort((registerValue And &H80) >> 7))
        l_pvt_TEST_MUX8.SetValue(Me, CUShort((registerValue And &H100) >> 8))
        l_pvt_TEST_MUX9.SetValue(Me, CUShort((registerValue And &H200) >> 9))
    End Sub

    ''' <summary>
    ''' Splits the chip ID register into three 4-bit fields.
    ''' </summary>
    Public Sub read_BIST_CHIP_ID()
        Dim l_REG_BIST_CHIP_ID_ADDR As Byte = meType.GetProperty("REG_BIST_CHIP_ID_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_ID_FREQ As FieldInfo = meType.GetField("pvt_ID_FREQ", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_ID_MAJOR_REV As FieldInfo = meType.GetField("pvt_ID_MAJOR_REV", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_ID_METAL_REV As FieldInfo = meType.GetField("pvt_ID_METAL_REV", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_BIST_CHIP_ID_ADDR, True)

        ' ID_FREQ is bits 8-11, ID_MAJOR_REV bits 4-7 and ID_METAL_REV bits 0-3, so each is 0 to
        ' 15. For example, &H321 gives FREQ 3, MAJOR 2 and METAL 1.
        l_pvt_ID_FREQ.SetValue(Me, CUShort((registerValue And &HF00) >> 8))
        l_pvt_ID_MAJOR_REV.SetValue(Me, CUShort((registerValue And &HF0) >> 4))
        l_pvt_ID_METAL_REV.SetValue(Me, CUShort((registerValue And &HF) >> 0))

    End Sub

    ''' <summary>
    ''' Fills only CRC_RESULT_LSB. CRC_RESULT_MSB comes from a different register in
    ''' read_BIST_TEST_CTRL, so the two halves are only from the same moment if both methods are
    ''' called together.
    ''' </summary>
    Public Sub read_BIST_CRC_RESULT()
        Dim l_REG_BIST_CRC_RESULT_ADDR As Byte = meType.GetProperty("REG_BIST_CRC_RESULT_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_CRC_RESULT_LSB As FieldInfo = meType.GetField("pvt_CRC_RESULT_LSB", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_BIST_CRC_RESULT_ADDR, True)

        ' Keeps the low 12 bits, 0 to 4095. Bits above 11 are dropped.
        l_pvt_CRC_RESULT_LSB.SetValue(Me, CUShort((registerValue And &HFFF) >> 0))
    End Sub

    ''' <summary>
    ''' Besides the SRAM test flags, this register carries CRC_RESULT_MSB, the half of the CRC
    ''' result that read_BIST_CRC_RESULT does not read.
    ''' </summary>
    Public Sub read_BIST_TEST_CTRL()
        Dim l_REG_BIST_TEST_CTRL_ADDR As Byte = meType.GetProperty("REG_BIST_TEST_CTRL_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_CRC_RESULT_MSB As FieldInfo = meType.GetField("pvt_CRC_RESULT_MSB", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_TEST_CTRL As FieldInfo = meType.GetField("pvt_RSV_TEST_CTRL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_SRAM_BIST As FieldInfo = meType.GetField("pvt_SRAM_BIST", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_SRAM_CRC As FieldInfo = meType.GetField("pvt_SRAM_CRC", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_SRAM_DONE As FieldInfo = meType.GetField("pvt_SRAM_DONE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_SRAM_ERR As FieldInfo = meType.GetField("pvt_SRAM_ERR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_SRAM_INIT As FieldInfo = meType.GetField("pvt_SRAM_INIT", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_BIST_TEST_CTRL_ADDR, True)

        ' The layout is SRAM_INIT bit 0, SRAM_BIST bit 1, SRAM_CRC bit 2, RSV_TEST_CTRL bit 3,
        ' SRAM_ERR bits 4-6 (0 to 7), SRAM_DONE bit 7 and CRC_RESULT_MSB bits 8-11. For example,
        ' &HAF1 gives MSB 10, DONE 1, ERR 7 and INIT 1.
        l_pvt_CRC_RESULT_MSB.SetValue(Me, CUShort((registerValue And &HF00) >> 8))
        l_pvt_RSV_TEST_CTRL.SetValue(Me, CUShort((registerValue And &H8) >> 3))
        l_pvt_SRAM_BIST.SetValue(Me, CUShort((registerValue And &H2) >> 1))
        l_pvt_SRAM_CRC.SetValue(Me, CUShort((registerValue And &H4) >> 2))
        l_pvt_SRAM_DONE.SetValue(Me, CUShort((registerValue And &H80) >> 7))
        l_pvt_SRAM_ERR.SetValue(Me, CUShort((registerValue And &H70) >> 4))
        l_pvt_SRAM_INIT.SetValue(Me, CUShort((registerValue And &H1) >> 0))
    End Sub

    ''' <summary>
    ''' Unpacks the configuration register: single-bit enables, a 3-bit PTADJ and 2 reserved bits,
    ''' covering bits 0 to 11.
    ''' </summary>
    Public Sub read_CTRL_CFG()
        Dim l_REG_CTRL_CFG_ADDR As Byte = meType.GetProperty("REG_CTRL_CFG_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_BIAS_EN As FieldInfo = meType.GetField("pvt_BIAS_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_LO_EN As FieldInfo = meType.GetField("pvt_LO_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_PTADJ As FieldInfo = meType.GetField("pvt_PTADJ", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_PTAT_STATE As FieldInfo = meType.GetField("pvt_PTAT_STATE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_CFG As FieldInfo = meType.GetField("pvt_RSV_CFG", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RX_EN As FieldInfo = meType.GetField("pvt_RX_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_SCAN_MODE As FieldInfo = meType.GetField("pvt_SCAN_MODE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TX_EN As FieldInfo = meType.GetField("pvt_TX_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_VBG_SEL As FieldInfo = meType.GetField("pvt_VBG_SEL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_CTRL_CFG_ADDR, True)

        ' The layout is BIAS_EN bit 0, VBG_SEL bit 1, PTAT_STATE bit 2, PTADJ bits 3-5, RSV_CFG
        ' bits 6-7, LO_EN bit 8, RX_EN bit 9, TX_EN bit 10 and SCAN_MODE bit 11. For example, &H3A
        ' gives PTADJ 7, VBG_SEL 1 and zeros elsewhere.
        l_pvt_BIAS_EN.SetValue(Me, CUShort((registerValue And &H1) >> 0))
        l_pvt_LO_EN.SetValue(Me, CUShort((registerValue And &H100) >> 8))
        l_pvt_PTADJ.SetValue(Me, CUShort((registerValue And &H38) >> 3))
        l_pvt_PTAT_STATE.SetValue(Me, CUShort((registerValue And &H4) >> 2))
        l_pvt_RSV_CFG.SetValue(Me, CUShort((registerValue And &HC0) >> 6))
        l_pvt_RX_EN.SetValue(Me, CUShort((registerValue And &H200) >> 9))
        l_pvt_SCAN_MODE.SetValue(Me, CUShort((registerValue And &H800) >> 11))
        l_pvt_TX_EN.SetValue(Me, CUShort((registerValue And &H400) >> 10))
        l_pvt_VBG_SEL.SetValue(Me, CUShort((registerValue And &H2) >> 1))
    End Sub

    ''' <summary>
    ''' Has the same layout as read_CTRL_TX_MO_MEM_ACT but reads a different register address into
    ''' the RX fields.
    ''' </summary>
    Public Sub read_CTRL_RX_MO_MEM_ACT()
        Dim l_REG_CTRL_RX_MO_MEM_ACT_ADDR As Byte = meType.GetProperty("REG_CTRL_RX_MO_MEM_ACT_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_RSV_RX_MO_MEM_ACT As FieldInfo = meType.GetField("pvt_RSV_RX_MO_MEM_ACT", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RX_ACT_LUT_ADD As FieldInfo = meType.GetField("pvt_RX_ACT_LUT_ADD", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RX_ACT_LUT_MODE As FieldInfo = meType.GetField("pvt_RX_ACT_LUT_MODE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_CTRL_RX_MO_MEM_ACT_ADDR, True)

        ' RX_ACT_LUT_ADD is bits 0-7 (0 to 255), RX_ACT_LUT_MODE bits 8-9 (0 to 3) and the
        ' reserved field bits 10-11. For example, &H5A3 gives ADD 163, MODE 1 and RSV 1.
        l_pvt_RSV_RX_MO_MEM_ACT.SetValue(Me, CUShort((registerValue And &HC00) >> 10))
        l_pvt_RX_ACT_LUT_ADD.SetValue(Me, CUShort((registerValue And &HFF) >> 0))
        l_pvt_RX_ACT_LUT_MODE.SetValue(Me, CUShort((registerValue And &H300) >> 8))
    End Sub

    Public Sub read_CTRL_TX_MO_MEM_ACT()
        Dim l_REG_CTRL_TX_MO_MEM_ACT_ADDR As Byte = meType.GetProperty("REG_CTRL_TX_MO_MEM_ACT_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_RSV_TX_MO_MEM_ACT As FieldInfo = meType.GetField("pvt_RSV_TX_MO_MEM_ACT", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TX_ACT_LUT_ADD As FieldInfo = meType.GetField("pvt_TX_ACT_LUT_ADD", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_TX_ACT_LUT_MODE As FieldInfo = meType.GetField("pvt_TX_ACT_LUT_MODE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_CTRL_TX_MO_MEM_ACT_ADDR, True)

        ' Uses the same masks as the RX version: ADD in bits 0-7, MODE in bits 8-9 and reserved in
        ' bits 10-11.
        l_pvt_RSV_TX_MO_MEM_ACT.SetValue(Me, CUShort((registerValue And &HC00) >> 10))
        l_pvt_TX_ACT_LUT_ADD.SetValue(Me, CUShort((registerValue And &HFF) >> 0))
        l_pvt_TX_ACT_LUT_MODE.SetValue(Me, CUShort((registerValue And &H300) >> 8))
    End Sub

    ''' <summary>
    ''' Unpacks the OTP control register: four single-bit controls, a 2-bit OTP_CUR, a 4-bit
    ''' OTP_ADDRESS and 2 reserved bits.
    ''' </summary>
    Public Sub read_OTP_CTRL()
        Dim l_REG_OTP_CTRL_ADDR As Byte = meType.GetProperty("REG_OTP_CTRL_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_OTP_ADDRESS As FieldInfo = meType.GetField("pvt_OTP_ADDRESS", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_OTP_CUR As FieldInfo = meType.GetField("pvt_OTP_CUR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_OTP_EN As FieldInfo = meType.GetField("pvt_OTP_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_OTP_POR As FieldInfo = meType.GetField("pvt_OTP_POR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_OTP_PROG As FieldInfo = meType.GetField("pvt_OTP_PROG", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_OTP_READ As FieldInfo = meType.GetField("pvt_OTP_READ", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_OTP_CTRL As FieldInfo = meType.GetField("pvt_RSV_OTP_CTRL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_OTP_CTRL_ADDR, True)

        ' The layout is OTP_EN bit 0, OTP_READ bit 1, OTP_CUR bits 2-3, OTP_POR bit 4, OTP_PROG
        ' bit 5, OTP_ADDRESS bits 6-9 (0 to 15) and RSV bits 10-11. For example, &H2C2 gives
        ' ADDRESS 11, PROG 0 and READ 1.
        l_pvt_OTP_ADDRESS.SetValue(Me, CUShort((registerValue And &H3C0) >> 6))
        l_pvt_OTP_CUR.SetValue(Me, CUShort((registerValue And &HC) >> 2))
        l_pvt_OTP_EN.SetValue(Me, CUShort((registerValue And &H1) >> 0))
        l_pvt_OTP_POR.SetValue(Me, CUShort((registerValue And &H10) >> 4))
        l_pvt_OTP_PROG.SetValue(Me, CUShort((registerValue And &H20) >> 5))
        l_pvt_OTP_READ.SetValue(Me, CUShort((registerValue And &H2) >> 1))
        l_pvt_RSV_OTP_CTRL.SetValue(Me, CUShort((registerValue And &HC00) >> 10))

    End Sub

    ''' <summary>
    ''' Uses the channel the same way as read_ADC_DATA_TMUX. Channel 2 reads
    ''' REG_OTP_DATA_DATA_2_ADDR into pvt_DATA_OTP_2, so the property and field suffixes must match.
    ''' </summary>
    Public Sub read_OTP_DATA_DATA(ByRef channel As Byte)
        Dim l_REG_OTP_DATA_DATA_N_ADDR As Byte = meType.GetProperty($"REG_OTP_DATA_DATA_{channel}_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_DATA_OTP_N As FieldInfo = meType.GetField($"pvt_DATA_OTP_{channel}", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_OTP_DATA_DATA_N_ADDR, True)

        ' Keeps the low 12 bits of the OTP data word.
        l_pvt_DATA_OTP_N.SetValue(Me, CUShort((registerValue And &HFFF) >> 0))

    End Sub

    Public Sub read_OTP_PROG()
        Dim l_REG_OTP_PROG_ADDR As Byte = meType.GetProperty("REG_OTP_PROG_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_OTP_PROG_DATA As FieldInfo = meType.GetField("pvt_OTP_PROG_DATA", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_PROG As FieldInfo = meType.GetField("pvt_RSV_PROG", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_OTP_PROG_ADDR, True)

        ' OTP_PROG_DATA is the low byte, 0 to 255, and RSV_PROG is bits 8-11.
        l_pvt_OTP_PROG_DATA.SetValue(Me, CUShort((registerValue And &HFF) >> 0))
        l_pvt_RSV_PROG.SetValue(Me, CUShort((registerValue And &HF00) >> 8))

    End Sub

    Public Sub read_PCM_CTRL()
        Dim l_REG_PCM_CTRL_ADDR As Byte = meType.GetProperty("REG_PCM_CTRL_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_PCM_CH_SEL As FieldInfo = meType.GetField("pvt_PCM_CH_SEL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_PCM_CLK_DIV As FieldInfo = meType.GetField("pvt_PCM_CLK_DIV", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_PCM_START As FieldInfo = meType.GetField("pvt_PCM_START", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RSV_PCM_CTRL As FieldInfo = meType.GetField("pvt_RSV_PCM_CTRL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_PCM_CTRL_ADDR, True)

        ' The layout is PCM_START bit 0, PCM_CH_SEL bits 1-2 (0 to 3), PCM_CLK_DIV bits 3-6 (0 to
        ' 15) and RSV_PCM_CTRL bits 7-11 (0 to 31). For example, &H1F gives START 1, CH_SEL 3 and
        ' CLK_DIV 3.
        l_pvt_PCM_CH_SEL.SetValue(Me, CUShort((registerValue And &H6) >> 1))
        l_pvt_PCM_CLK_DIV.SetValue(Me, CUShort((registerValue And &H78) >> 3))
        l_pvt_PCM_START.SetValue(Me, CUShort((registerValue And &H1) >> 0))
        l_pvt_RSV_PCM_CTRL.SetValue(Me, CUShort((registerValue And &HF80) >> 7))

    End Sub

    ''' <summary>
    ''' Reads one 12-bit PCM data word for the given channel. Its member names are built from the
    ''' channel the same way as in read_ADC_DATA_TMUX.
    ''' </summary>
    Public Sub read_PCM_DATA(ByRef channel As Byte)
        Dim l_REG_PCM_DATA_N_ADDR As Byte = meType.GetProperty($"REG_PCM_DATA_{channel}_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_PCM_DATA_N As FieldInfo = meType.GetField($"pvt_PCM_DATA_{channel}", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_PCM_DATA_N_ADDR, True)

        l_pvt_PCM_DATA_N.SetValue(Me, CUShort((registerValue And &HFFF) >> 0))
    End Sub

    ''' <summary>
    ''' Unpacks four 3-bit bias settings that tile bits 0 to 11.
    ''' </summary>
    Public Sub read_RXLO_BIAS()
        Dim l_REG_RXLO_BIAS_ADDR As Byte = meType.GetProperty("REG_RXLO_BIAS_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)

        Dim l_pvt_RXLO_BIAS_2X As FieldInfo = meType.GetField("pvt_RXLO_BIAS_2X", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RXLO_BIAS_4X As FieldInfo = meType.GetField("pvt_RXLO_BIAS_4X", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RXLO_BIAS_BUF As FieldInfo = meType.GetField("pvt_RXLO_BIAS_BUF", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_pvt_RXLO_BIAS_BUF_10G As FieldInfo = meType.GetField("pvt_RXLO_BIAS_BUF_10G", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)

        Dim registerValue As UInt32

        registerValue = readRegister(l_REG_RXLO_BIAS_ADDR, True)

        ' RXLO_BIAS_4X is bits 0-2, RXLO_BIAS_2X bits 3-5, RXLO_BIAS_BUF_10G bits 6-8 and
        ' RXLO_BIAS_BUF bits 9-11, each 0 to 7. For example, &HA53 gives 4X 3, 2X 2, BUF_10G 1 and
        ' BUF 5.
        l_pvt_RXLO_BIAS_2X.SetValue(Me, CUShort((registerValue And &H38) >> 3))
        l_pvt_RXLO_BIAS_4X.SetValue(Me, CUShort((registerValue And &H7) >> 0))
        l_pvt_RXLO_BIAS_BUF.SetValue(Me, CUShort((registerValue And &HE00) >> 9))
        l_pvt_RXLO_BIAS_BUF_10G.SetValue(Me, CUShort((registerValue And &H1C0) >> 6))

    End Sub

End Class
