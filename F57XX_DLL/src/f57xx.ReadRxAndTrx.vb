Imports System.ComponentModel

Partial Public Class f57xx
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Reads the register once and splits bits 0-11 into six fields: bit 11, bits 10-8, 7-5, 4-2,
    ''' bit 1 and bit 0, with no gaps between them. Example: a read of &amp;HA5B gives RSV 1, BUF_CT
    ''' 2, CT_2X 2, CT_4X 6, BG_PT 1 and SEL 1.
    ''' </summary>
    Public Sub read_RXLO_CTRL()
        ' The address property is looked up by name at run time. If no property has that name,
        ' GetProperty returns Nothing and GetValue throws. The value is narrowed to Byte, so an
        ' address above 255 throws OverflowException.
        Dim REG_RXLO_CTRL_ADDRESS As Byte = meType.GetProperty("REG_RXLO_CTRL_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        ' itm is overwritten by every GetField call, so it always names the field that the next
        ' SetValue writes, and it is not read after the last one.
        Dim itm As System.Reflection.FieldInfo

        ' Every field below is cut from this one read, so all of them describe the register at the
        ' same moment. The order of the assignments therefore does not change the result.
        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RXLO_CTRL_ADDRESS), True)
        ' Fields are written through FieldInfo, which stores straight into the field and skips any
        ' property setter, so nothing a setter does (range checks, change notification) happens
        ' here. If no field has this exact name, GetField returns Nothing and the SetValue on the
        ' next line throws, leaving the fields before it already updated.
        itm = meType.GetField("pvt_RSV_RX_LO_CTRL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Each value is masked before it is shifted, so bits above 11 never reach a field and the
        ' result always fits in UShort.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H800&) >> 11))
        itm = meType.GetField("pvt_RXLO_BG_PT", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H2&) >> 1))
        itm = meType.GetField("pvt_RXLO_BUF_CT", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &H700 keeps bits 10-8, so BUF_CT runs 0 to 7. For the summary's read of &HA5B,
        ' the AND gives &H200, and shifting right by 8 gives 2.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H700&) >> 8))
        itm = meType.GetField("pvt_RXLO_CT_2X", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &HE0 keeps bits 7-5. For &HA5B the AND gives &H40, and shifting by 5 gives 2.
        ' The mask and the shift must change together: a shift of 4 here would double every value.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HE0&) >> 5))
        itm = meType.GetField("pvt_RXLO_CT_4X", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &H1C keeps bits 4-2. The low byte &H5B ANDed with &H1C is &H18, and shifting by
        ' 2 gives 6. This field sits directly above BG_PT and SEL, so the three low fields cover
        ' bits 4-0 with no overlap.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1C&) >> 2))
        itm = meType.GetField("pvt_RXLO_SEL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' A shift of 0 changes nothing. It only keeps the mask-then-shift form of the other lines,
        ' so SEL is bit 0 alone, 0 or 1.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1&) >> 0))
    End Sub
    ''' <summary>
    ''' The whole 12-bit value goes into one field, 0 to 4095, and bits above 11 are dropped.
    ''' </summary>
    Public Sub read_RXLO_SPARE()
        ' The address is found in the same way as in read_RXLO_CTRL, from a property name held in
        ' a string. Renaming REG_RXLO_SPARE_ADDR without changing this string makes the call fail
        ' at run time, not at compile time.
        Dim REG_RXLO_SPARE_ADDRESS As Byte = meType.GetProperty("REG_RXLO_SPARE_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        ' The read is used whole. Whatever readRegister returns in bits above 11 is removed by the
        ' mask on the single write below.
        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RXLO_SPARE_ADDRESS), True)
        itm = meType.GetField("pvt_RSV_RX_LO_SPARE", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Example: a read of &H1ABC keeps &HABC, which is 2748. The largest result, 4095, fits in
        ' the UShort that CUShort produces.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HFFF&) >> 0))
    End Sub

    'RX Bias & LO Configuration
    Public Sub read_RX_BIAS1()
        ' Four 3-bit fields, each 0 to 7: VGA0 in bits 11-9, VGA in 8-6, switch in 5-3 and LNA1 in
        ' 2-0. The lines are not in bit order, which is harmless because all of them use the same
        ' read.
        Dim REG_RX_BIAS1_ADDRESS As Byte = meType.GetProperty("REG_RX_BIAS1_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        ' Worked example for a read of &HFA5. The AND with &HE00 gives &HE00, so VGA0 is 7. The
        ' AND with &H1C0 gives &H180, shifted by 6 that is 6. The AND with &H38 gives &H20,
        ' shifted by 3 that is 4. The AND with &H7 gives 5.
        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_BIAS1_ADDRESS), True)
        itm = meType.GetField("pvt_RXVGA0_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HE00&) >> 9))
        itm = meType.GetField("pvt_RXVGA_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1C0&) >> 6))
        itm = meType.GetField("pvt_RX_LNA1_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H7&) >> 0))
        itm = meType.GetField("pvt_RX_SW_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H38&) >> 3))
    End Sub
    Public Sub read_RX_BIAS2()
        Dim REG_RX_BIAS2_ADDRESS As Byte = meType.GetProperty("REG_RX_BIAS2_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_BIAS2_ADDRESS), True)
        itm = meType.GetField("pvt_RX_LNA2_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HE00&) >> 9))
        itm = meType.GetField("pvt_RX_LODRV_TAIL_IBIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &H38 keeps bits 5-3. For &H53A the AND gives &H38, and shifting by 3 gives 7.
        ' These receive tail fields are 3 bits wide. The transmit tail fields read in
        ' read_TRX_SPARE are 5 bits wide.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H38&) >> 3))
        itm = meType.GetField("pvt_RX_LODRV_TAIL_QBIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H7&) >> 0))
        itm = meType.GetField("pvt_RX_MXR_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' MXR_BIAS is written last although it holds bits 8-6, between LNA2 and the tail fields.
        ' For &H53A the AND with &H1C0 gives &H100, and shifting by 6 gives 4.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1C0&) >> 6))
    End Sub
    ''' <summary>
    ''' The fields differ in width. LNA1_CTRL is the single bit 11, LNA2_CTRL is bits 10-7 (0 to
    ''' 15), RXVGA2_BIAS is bits 6-4 (0 to 7) and RXVGA1_BIAS is bits 3-0 (0 to 15). Example:
    ''' &amp;HBA5 gives LNA1_CTRL 1, LNA2_CTRL 7, RXVGA2_BIAS 2 and RXVGA1_BIAS 5.
    ''' </summary>
    Public Sub read_RX_FE_SET()
        Dim REG_RX_FE_SET_ADDRESS As Byte = meType.GetProperty("REG_RX_FE_SET_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_FE_SET_ADDRESS), True)
        ' RXVGA1_BIAS takes the whole low nibble, so no shift is needed. For &HBA5 the AND with
        ' &HF gives 5.
        itm = meType.GetField("pvt_RXVGA1_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HF&) >> 0))
        itm = meType.GetField("pvt_RXVGA2_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' &H70 keeps only three bits, 6-4, so RXVGA2_BIAS stops at 7 while RXVGA1_BIAS reaches 15.
        ' For &HBA5 the AND gives &H20, and shifting by 4 gives 2.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H70&) >> 4))
        itm = meType.GetField("pvt_RX_LNA1_CTRL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Bit 11 is a one-bit control. In &HBA5 it is set, so LNA1_CTRL becomes 1.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H800&) >> 11))
        itm = meType.GetField("pvt_RX_LNA2_CTRL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' LNA2_CTRL crosses a nibble boundary: &H780 covers bits 10-7, so the shift is 7 and the
        ' value runs 0 to 15.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H780&) >> 7))
    End Sub
    ''' <summary>
    ''' Three fields are cut from one read: bit 11 (0 or 1), bits 10-9 (0 to 3) and bits 8-0 (0 to
    ''' 511). The 9-bit value exceeds 255 but still fits the UShort written. Example: a read of
    ''' &amp;HBFF gives RSV 1, LNA2_CASC_BIAS 1 and MXR_DIFF_IBIAS 511.
    ''' </summary>
    Public Sub read_RX_LO_ICAL()
        Dim REG_RX_LO_ICAL_ADDRESS As Byte = meType.GetProperty("REG_RX_LO_ICAL_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_LO_ICAL_ADDRESS), True)
        itm = meType.GetField("pvt_RSV_RX_LO_ICAL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H800&) >> 11))
        itm = meType.GetField("pvt_RX_LNA2_CASC_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &H600 keeps two bits. For &HBFF the AND gives &H200, and shifting by 9 gives 1.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H600&) >> 9))
        itm = meType.GetField("pvt_RX_MXR_DIFF_IBIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Bit 9 belongs to the field above, so this mask stops at bit 8. Widening it to &H3FF
        ' would count that bit twice, here and in LNA2_CASC_BIAS.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1FF&) >> 0))
    End Sub
    ''' <summary>
    ''' The Q counterpart of read_RX_LO_ICAL has the same 9-bit field in bits 8-0 (0 to 511). Here
    ''' all three upper bits 11-9 go to one field, 0 to 7.
    ''' </summary>
    Public Sub read_RX_LO_QCAL()
        ' Worked example for a read of &H7FF. The AND with &HE00 gives &H600, and shifting by 9
        ' gives 3. The AND with &H1FF gives 511. The two masks together cover all twelve bits
        ' once.
        Dim REG_RX_LO_QCAL_ADDRESS As Byte = meType.GetProperty("REG_RX_LO_QCAL_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_LO_QCAL_ADDRESS), True)
        itm = meType.GetField("pvt_RSV_RX_LO_QCAL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HE00&) >> 9))
        itm = meType.GetField("pvt_RX_MXR_DIFF_QBIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1FF&) >> 0))
    End Sub
    ''' <summary>
    ''' Five fields are cut from one read. From the top they are a 2-bit reserved field (0 to 3),
    ''' RDAC_ICTRL in bit 9, VCM_CMN in bit 8, then VCM_I and VCM_Q as 4-bit values (0 to 15).
    ''' Example: &amp;H9A7 gives RSV 2, RDAC_ICTRL 0, VCM_CMN 1, VCM_I 10 and VCM_Q 7.
    ''' </summary>
    Public Sub read_RX_LO_VCM()
        Dim REG_RX_LO_VCM_ADDRESS As Byte = meType.GetProperty("REG_RX_LO_VCM_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_LO_VCM_ADDRESS), True)
        itm = meType.GetField("pvt_RSV_RX_LO_VCM", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &HC00 keeps bits 11-10. For &H9A7 the AND gives &H800, and shifting by 10 gives
        ' 2.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HC00&) >> 10))
        itm = meType.GetField("pvt_RX_LO_RDAC_ICTRL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Bit 9 alone. In &H9A7 the nibble 9 is binary 1001, so bit 9 is clear and the field
        ' becomes 0, while bit 8, read next, is set.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H200&) >> 9))
        itm = meType.GetField("pvt_RX_LO_VCM_CMN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H100&) >> 8))
        itm = meType.GetField("pvt_RX_LO_VCM_I", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &HF0 keeps the middle nibble. For &H9A7 the AND gives &HA0, and shifting by 4
        ' gives 10.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HF0&) >> 4))
        itm = meType.GetField("pvt_RX_LO_VCM_Q", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HF&) >> 0))
    End Sub
    ''' <summary>
    ''' Five fields are cut from one read: three 2-bit fields in bits 11-10, 9-8 and 7-6 (each 0 to
    ''' 3), then two 3-bit fields in bits 5-3 and 2-0 (each 0 to 7). Example: &amp;HE5D gives RSV 3,
    ''' LNA1_CASC_BIAS 2, LODRV_CTUNE 1, RTUNE_I 3 and RTUNE_Q 5.
    ''' </summary>
    Public Sub read_RX_MXR_CAL()
        Dim REG_RX_MXR_CAL_ADDRESS As Byte = meType.GetProperty("REG_RX_MXR_CAL_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_MXR_CAL_ADDRESS), True)
        itm = meType.GetField("pvt_RSV_RX_MXR_CAL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HC00&) >> 10))
        itm = meType.GetField("pvt_RX_LNA1_CASC_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' LNA1_CASC_BIAS is 2 bits wide, the same width as LNA2_CASC_BIAS, which read_RX_LO_ICAL
        ' takes from bits 10-9. For &HE5D the AND with &H300 gives &H200, and shifting by 8 gives
        ' 2.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H300&) >> 8))
        itm = meType.GetField("pvt_RX_LODRV_CTUNE", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HC0&) >> 6))
        itm = meType.GetField("pvt_RX_MIX_RTUNE_I", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' For &HE5D the low byte &H5D ANDed with &H38 gives &H18, and shifting by 3 gives 3. The Q
        ' field below takes the last three bits, giving 5.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H38&) >> 3))
        itm = meType.GetField("pvt_RX_MIX_RTUNE_Q", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H7&) >> 0))
    End Sub
    ''' <summary>
    ''' LNA2_RTUNE sits in bit 11, above LNA1_RTUNE in bit 10, which is the reverse of the order of
    ''' the lines here. PPF_I (bits 9-5) and PPF_Q (bits 4-0) are 5 bits each, 0 to 31. Example:
    ''' &amp;H3FF sets both to 31 and clears both RTUNE bits.
    ''' </summary>
    Public Sub read_RX_PPF()
        Dim REG_RX_PPF_ADDRESS As Byte = meType.GetProperty("REG_RX_PPF_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_PPF_ADDRESS), True)
        itm = meType.GetField("pvt_RX_LNA1_RTUNE", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H400&) >> 10))
        itm = meType.GetField("pvt_RX_LNA2_RTUNE", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' LNA2_RTUNE is bit 11, the top bit, although it is written after LNA1_RTUNE in bit 10.
        ' Swapping the two masks would silently exchange the fields.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H800&) >> 11))
        itm = meType.GetField("pvt_RX_PPF_I", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &H3E0 keeps five bits, 9-5. For a read of &H2A5 the AND gives &H2A0, and
        ' shifting by 5 gives 21. The next line keeps &H5, so PPF_Q is 5.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H3E0&) >> 5))
        itm = meType.GetField("pvt_RX_PPF_Q", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1F&) >> 0))
    End Sub
    ''' <summary>
    ''' The spare field takes the nine bits 11-3, so it ranges 0 to 511. Bits 2-0 go to RX_CH_BIAS,
    ''' 0 to 7.
    ''' </summary>
    Public Sub read_RX_SPARE()
        ' Example: a read of &HFFF gives spare 511 and CH_BIAS 7. A read of &H00F gives spare 1
        ' and CH_BIAS 7, because only bit 3 of the upper field is set.
        Dim REG_RX_SPARE_ADDRESS As Byte = meType.GetProperty("REG_RX_SPARE_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_SPARE_ADDRESS), True)
        itm = meType.GetField("pvt_RSV_RX_SPARE", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The shift alone would drop bits 2-0. The mask is what removes bits above 11. For a read
        ' of &H1008 the masked result is &H008, which shifted by 3 gives 1. Without the mask the
        ' result would be 513.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HFF8&) >> 3))
        itm = meType.GetField("pvt_RX_CH_BIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H7&) >> 0))
    End Sub
    ''' <summary>
    ''' From the top, VGA2_CTRL is bits 11-8 and VGA1_CTRL is bits 7-4, each 0 to 15. Below them are
    ''' single bits: VGA2_AUX 3, VGA1_AUX 2, SW_3P5 1 and SW_0P25 0.
    ''' </summary>
    Public Sub read_RX_VGA_SET()
        ' Example: a read of &H5A6 gives VGA2_CTRL 5 and VGA1_CTRL 10. Its low nibble 0110 gives
        ' VGA2_AUX 0, VGA1_AUX 1, SW_3P5 1 and SW_0P25 0.
        Dim REG_RX_VGA_SET_ADDRESS As Byte = meType.GetProperty("REG_RX_VGA_SET_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_RX_VGA_SET_ADDRESS), True)
        itm = meType.GetField("pvt_RXVGA1_AUX", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H4&) >> 2))
        itm = meType.GetField("pvt_RXVGA1_CTRL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &HF0 keeps bits 7-4. For &H5A6 the AND gives &HA0, and shifting by 4 gives 10.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HF0&) >> 4))
        itm = meType.GetField("pvt_RXVGA2_AUX", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H8&) >> 3))
        itm = meType.GetField("pvt_RXVGA2_CTRL", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The top nibble comes last in the written order. For &H5A6 the AND with &HF00 gives
        ' &H500, and shifting by 8 gives 5.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HF00&) >> 8))
        itm = meType.GetField("pvt_RXVGA_SW_0P25", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1&) >> 0))
        itm = meType.GetField("pvt_RXVGA_SW_3P5", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H2&) >> 1))
    End Sub

    'TRX Enable & Spare Configuration
    Public Sub read_TRX_ENABLE()
        ' Twelve one-bit enables, each 0 or 1. Receive blocks use bits 0-5: VGA 0, LO driver 1,
        ' mixer 2, LNA2 3, LNA1 4, bias 5. Transmit blocks use bits 6-11: VGA 6, LO driver 7,
        ' mixer 8, driver 9, PA 10, bias 11. Example: &H03F sets all six receive enables and
        ' clears every transmit enable.
        Dim REG_TRX_ENABLE_ADDRESS As Byte = meType.GetProperty("REG_TRX_ENABLE_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        ' Each of the twelve enables is taken on its own; no line depends on another field's
        ' value. Example: a read of &HC01 sets TX_BIAS_EN, TX_PA_EN and RXVGA_EN to 1 and clears
        ' the other nine.
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_TRX_ENABLE_ADDRESS), True)
        itm = meType.GetField("pvt_RXVGA_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1&) >> 0))
        itm = meType.GetField("pvt_RX_BIAS_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H20&) >> 5))
        itm = meType.GetField("pvt_RX_LNA1_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H10&) >> 4))
        itm = meType.GetField("pvt_RX_LNA2_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H8&) >> 3))
        itm = meType.GetField("pvt_RX_LODRV_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H2&) >> 1))
        itm = meType.GetField("pvt_RX_MXR_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H4&) >> 2))
        itm = meType.GetField("pvt_TXVGA_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H40&) >> 6))
        itm = meType.GetField("pvt_TX_BIAS_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' TX_BIAS_EN is the top bit. For &HC01 the AND with &H800 is nonzero, and shifting by 11
        ' gives 1.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H800&) >> 11))
        itm = meType.GetField("pvt_TX_DRV_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H200&) >> 9))
        itm = meType.GetField("pvt_TX_LODRV_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H80&) >> 7))
        itm = meType.GetField("pvt_TX_MXR_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H100&) >> 8))
        itm = meType.GetField("pvt_TX_PA_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Bit 10 sits just below the transmit bias bit. For &HC01 the AND with &H400 gives &H400,
        ' and shifting by 10 gives 1.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H400&) >> 10))
    End Sub
    ''' <summary>
    ''' Three fields use all twelve bits: LODRV_CTUNE in bits 11-10 (0 to 3) and two 5-bit tail
    ''' fields in bits 9-5 and 4-0 (each 0 to 31). Example: a read of &amp;HBE7 gives CTUNE 2, tail
    ''' I 31 and tail Q 7.
    ''' </summary>
    Public Sub read_TRX_SPARE()
        Dim REG_TRX_SPARE_ADDRESS As Byte = meType.GetProperty("REG_TRX_SPARE_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_TRX_SPARE_ADDRESS), True)
        itm = meType.GetField("pvt_TX_LODRV_CTUNE", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The transmit CTUNE is 2 bits wide, as is RX_LODRV_CTUNE, which read_RX_MXR_CAL takes
        ' from bits 7-6. For &HBE7 the AND with &HC00 gives &H800, and shifting by 10 gives 2.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &HC00&) >> 10))
        itm = meType.GetField("pvt_TX_LODRV_TAIL_IBIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' The mask &H3E0 keeps five bits. For &HBE7 all five are set, so TAIL_IBIAS is 31. The Q
        ' line keeps &H07 and gives 7.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H3E0&) >> 5))
        itm = meType.GetField("pvt_TX_LODRV_TAIL_QBIAS", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1F&) >> 0))
    End Sub
    ''' <summary>
    ''' Each *_WU_EN field is taken from the same bit position as the matching *_EN field in
    ''' read_TRX_ENABLE. Example: RX_LNA1_WU_EN and RX_LNA1_EN both come from bit 4, and TX_PA_WU_EN
    ''' and TX_PA_EN both from bit 10.
    ''' </summary>
    Public Sub read_TRX_WARMUP()
        ' The warm-up values land in their own *_WU_EN fields, so this call leaves every *_EN
        ' field from read_TRX_ENABLE as it was. Comparing the two registers needs both calls.
        ' Example: a read of &H03F sets the six receive warm-up fields and clears the six transmit
        ' ones.
        Dim REG_TRX_WARMUP_ADDRESS As Byte = meType.GetProperty("REG_TRX_WARMUP_ADDR", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance).GetValue(Me)
        Dim itm As System.Reflection.FieldInfo

        Dim shadowRegisterValue As UInteger = readRegister(CUInt(REG_TRX_WARMUP_ADDRESS), True)
        itm = meType.GetField("pvt_RXVGA_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H1&) >> 0))
        itm = meType.GetField("pvt_RX_BIAS_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H20&) >> 5))
        itm = meType.GetField("pvt_RX_LNA1_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H10&) >> 4))
        itm = meType.GetField("pvt_RX_LNA2_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H8&) >> 3))
        itm = meType.GetField("pvt_RX_LODRV_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H2&) >> 1))
        itm = meType.GetField("pvt_RX_MXR_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H4&) >> 2))
        itm = meType.GetField("pvt_TXVGA_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H40&) >> 6))
        itm = meType.GetField("pvt_TX_BIAS_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' Bit 11 gives TX_BIAS_WU_EN, as bit 11 of the enable register gives TX_BIAS_EN.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H800&) >> 11))
        itm = meType.GetField("pvt_TX_DRV_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H200&) >> 9))
        itm = meType.GetField("pvt_TX_LODRV_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H80&) >> 7))
        itm = meType.GetField("pvt_TX_MXR_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H100&) >> 8))
        itm = meType.GetField("pvt_TX_PA_WU_EN", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        ' TX_PA_WU_EN is the last field written. A failed lookup for its name would throw only
        ' after the other eleven warm-up fields are updated.
        itm.SetValue(Me, CUShort((shadowRegisterValue And &H400&) >> 10))
    End Sub

#Region "Data Boundary Getters/Setters"

#End Region

#Region "Event Boundary Getters/Setters"

#End Region

#Region "State Boundary Getters/Setters"

#End Region

End Class
