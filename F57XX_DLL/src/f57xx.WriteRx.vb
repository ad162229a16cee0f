Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports System.Reflection


Partial Public Class f57xx
    Implements System.ComponentModel.INotifyPropertyChanged

#Region "Register Field Private Variables"

#End Region

    ''' <summary>
    ''' Packs RX_LNA2_BIAS, RX_MXR_BIAS and the two LO driver tail biases into the RX_BIAS2 word and
    ''' writes it. The returned list starts with the register address under "REGISTER", then gives
    ''' the raw field values in lookup order, not bit order.
    ''' </summary>
    Public Function write_RX_BIAS2() As List(Of KeyValuePair(Of String, UInt16))
        ' A new list is made on each call and not kept by the object, so the caller owns it and a
        ' later write never changes a list that was already returned.
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        ' The address property is found by name. If no property has this name, GetProperty returns
        ' Nothing and the GetValue call fails. The value must fit in a Byte. Adding the
        ' BindingFlags values equals Or-ing them, since each is a separate bit. NonPublic is
        ' needed because the fields are Private.
        Dim REG_RX_BIAS2_ADDR As Byte = CType(meType.GetProperty("REG_RX_BIAS2_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        ' The address is widened to UInt16 only to match the list's value type. It stays within
        ' 0–255, so a caller can cast the entry back to Byte without losing anything.
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_BIAS2_ADDR, UInt16)))

        ' GetField returns Nothing when no field has this name, just as GetProperty does above.
        ' The GetValue on the next line then throws, and no register is written.
        Dim RX_LNA2_BIAS_FI As FieldInfo = meType.GetField("pvt_RX_LNA2_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        ' GetValue returns the field boxed as Object, and CType converts it to UInt16. A stored
        ' number that is negative or above 65535 raises OverflowException here, before
        ' writeRegister is reached.
        Dim RX_LNA2_BIAS As UInt16 = CType(RX_LNA2_BIAS_FI.GetValue(Me), UInt16)
        ' The list holds the value as stored, before masking. A value wider than its field, such
        ' as 9 in this 3-bit field, is listed as 9 while 9 And 7 = 1 is written.
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA2_BIAS", RX_LNA2_BIAS))

        Dim RX_LODRV_TAIL_IBIAS_FI As FieldInfo = meType.GetField("pvt_RX_LODRV_TAIL_IBIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LODRV_TAIL_IBIAS As UInt16 = CType(RX_LODRV_TAIL_IBIAS_FI.GetValue(Me), UInt16)
        ' Entries go into the list in lookup order. TAIL_IBIAS (bits 5:3) is listed before
        ' MXR_BIAS (bits 8:6), although MXR_BIAS sits higher in the word.
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LODRV_TAIL_IBIAS", RX_LODRV_TAIL_IBIAS))

        Dim RX_LODRV_TAIL_QBIAS_FI As FieldInfo = meType.GetField("pvt_RX_LODRV_TAIL_QBIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LODRV_TAIL_QBIAS As UInt16 = CType(RX_LODRV_TAIL_QBIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LODRV_TAIL_QBIAS", RX_LODRV_TAIL_QBIAS))

        ' MXR_BIAS is looked up last but packs into bits 8:6, between LNA2_BIAS and TAIL_IBIAS.
        ' The packing below reads each field again through its FieldInfo and does not reuse the
        ' local copy.
        Dim RX_MXR_BIAS_FI As FieldInfo = meType.GetField("pvt_RX_MXR_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_MXR_BIAS As UInt16 = CType(RX_MXR_BIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_MXR_BIAS", RX_MXR_BIAS))

        ' Layout, 12 bits: LNA2_BIAS 11:9, MXR_BIAS 8:6, TAIL_IBIAS 5:3, TAIL_QBIAS 2:0. The
        ' fields do not overlap, so + acts like Or. Widening a mask without moving its neighbours
        ' would carry into the next field. The trailing &H0 adds nothing, so bits above 11 are
        ' always zero. Example: 5, 3, 2, 7 give &HA00 + &HC0 + &H10 + 7 = &HAD7.
        Dim val As UInt32 = 0 _
            + ((CType(RX_LNA2_BIAS_FI.GetValue(Me), UInt32) And &H7) << 9) _
            + ((CType(RX_LODRV_TAIL_IBIAS_FI.GetValue(Me), UInt32) And &H7) << 3) _
            + ((CType(RX_LODRV_TAIL_QBIAS_FI.GetValue(Me), UInt32) And &H7) << 0) _
            + ((CType(RX_MXR_BIAS_FI.GetValue(Me), UInt32) And &H7) << 6) _
            + &H0

        ' The write comes before the return, so if writeRegister throws, the caller gets no list.
        writeRegister(REG_RX_BIAS2_ADDR, val)

        ' REGISTER is always the first entry, and every key appears once per call. A caller can
        ' therefore index the result by name or turn it into a dictionary.
        Return params
    End Function

    ''' <summary>
    ''' Packs the two VGA bias fields and the two LNA control fields into the RX_FE_SET word and
    ''' writes it. The returned list holds five entries: the address under REGISTER, then the four
    ''' raw field values in lookup order.
    ''' </summary>
    Public Function write_RX_FE_SET() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        ' The address is read through reflection on every call. A change to the address property
        ' is used by the next write, and nothing is cached between calls.
        Dim REG_RX_FE_SET_ADDR As Byte = CType(meType.GetProperty("REG_RX_FE_SET_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_FE_SET_ADDR, UInt16)))

        ' RXVGA1_BIAS gets 4 bits (0–15) and RXVGA2_BIAS gets 3 bits (0–7). A stored 16 is listed
        ' as 16 but written as 16 And &HF = 0.
        Dim RXVGA1_BIAS_FI As FieldInfo = meType.GetField("pvt_RXVGA1_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA1_BIAS As UInt16 = CType(RXVGA1_BIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA1_BIAS", RXVGA1_BIAS))

        Dim RXVGA2_BIAS_FI As FieldInfo = meType.GetField("pvt_RXVGA2_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA2_BIAS As UInt16 = CType(RXVGA2_BIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA2_BIAS", RXVGA2_BIAS))

        ' RX_LNA1_CTRL is a single bit, so only its lowest bit reaches bit 11. A stored 2 is
        ' written as 0 and a stored 3 as 1, while the list shows 2 or 3.
        Dim RX_LNA1_CTRL_FI As FieldInfo = meType.GetField("pvt_RX_LNA1_CTRL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LNA1_CTRL As UInt16 = CType(RX_LNA1_CTRL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA1_CTRL", RX_LNA1_CTRL))

        ' RX_LNA2_CTRL spans 4 bits starting at bit 7. For example, 9 shifts to 9 × 128 = 1152 =
        ' &H480, which fills bits 10 and 7 and no others.
        Dim RX_LNA2_CTRL_FI As FieldInfo = meType.GetField("pvt_RX_LNA2_CTRL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LNA2_CTRL As UInt16 = CType(RX_LNA2_CTRL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA2_CTRL", RX_LNA2_CTRL))

        ' Layout: LNA1_CTRL 11, LNA2_CTRL 10:7, RXVGA2_BIAS 6:4, RXVGA1_BIAS 3:0. The terms are
        ' listed in name order, not bit order. All 12 bits are covered, so the word is at most
        ' &HFFF.
        Dim val As UInt32 = 0 _
            + ((CType(RXVGA1_BIAS_FI.GetValue(Me), UInt32) And &HF) << 0) _
            + ((CType(RXVGA2_BIAS_FI.GetValue(Me), UInt32) And &H7) << 4) _
            + ((CType(RX_LNA1_CTRL_FI.GetValue(Me), UInt32) And &H1) << 11) _
            + ((CType(RX_LNA2_CTRL_FI.GetValue(Me), UInt32) And &HF) << 7) _
            + &H0

        ' The address passed here is the Byte read at the start of the method. The REGISTER entry
        ' and the register actually written therefore always match, even if the property changes
        ' mid-call.
        writeRegister(REG_RX_FE_SET_ADDR, val)

        Return params
    End Function

    Public Function write_RX_LO_ICAL() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_LO_ICAL_ADDR As Byte = CType(meType.GetProperty("REG_RX_LO_ICAL_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_LO_ICAL_ADDR, UInt16)))

        ' The reserved field is written back from its stored value, not forced to a constant.
        ' Whatever the stored value has in bit 0 lands in bit 11 of the word.
        Dim RSV_RX_LO_ICAL_FI As FieldInfo = meType.GetField("pvt_RSV_RX_LO_ICAL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RSV_RX_LO_ICAL As UInt16 = CType(RSV_RX_LO_ICAL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_LO_ICAL", RSV_RX_LO_ICAL))

        ' RX_LNA2_CASC_BIAS has 2 bits, 0–3, at bits 10:9. A stored 4 would be written as 0 while
        ' it is listed as 4.
        Dim RX_LNA2_CASC_BIAS_FI As FieldInfo = meType.GetField("pvt_RX_LNA2_CASC_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LNA2_CASC_BIAS As UInt16 = CType(RX_LNA2_CASC_BIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA2_CASC_BIAS", RX_LNA2_CASC_BIAS))

        ' This field is 9 bits wide, as are the Q mixer bias and the spare field. A stored 512 is
        ' listed as 512, but 512 And &H1FF = 0 is written, so no carry reaches the cascode bits.
        Dim RX_MXR_DIFF_IBIAS_FI As FieldInfo = meType.GetField("pvt_RX_MXR_DIFF_IBIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_MXR_DIFF_IBIAS As UInt16 = CType(RX_MXR_DIFF_IBIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_MXR_DIFF_IBIAS", RX_MXR_DIFF_IBIAS))

        ' Layout: RSV_RX_LO_ICAL 11, LNA2_CASC_BIAS 10:9, MXR_DIFF_IBIAS 8:0 (0–511). Example: 1,
        ' 2, 300 give &H800 + &H400 + &H12C = &HD2C.
        Dim val As UInt32 = 0 _
            + ((CType(RSV_RX_LO_ICAL_FI.GetValue(Me), UInt32) And &H1) << 11) _
            + ((CType(RX_LNA2_CASC_BIAS_FI.GetValue(Me), UInt32) And &H3) << 9) _
            + ((CType(RX_MXR_DIFF_IBIAS_FI.GetValue(Me), UInt32) And &H1FF) << 0) _
            + &H0

        ' The fields fill bits 11:0 exactly, so the written word is at most &HFFF. val is a
        ' UInt32, but its value would also fit in a UInt16.
        writeRegister(REG_RX_LO_ICAL_ADDR, val)

        Return params
    End Function

    ''' <summary>
    ''' Packs the 3-bit reserved QCAL field and the 9-bit Q mixer bias into RX_LO_QCAL and writes
    ''' it. The returned list holds three entries: REGISTER, then the reserved value and the bias.
    ''' </summary>
    Public Function write_RX_LO_QCAL() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_LO_QCAL_ADDR As Byte = CType(meType.GetProperty("REG_RX_LO_QCAL_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_LO_QCAL_ADDR, UInt16)))

        ' This reserved field keeps three bits, unlike the single reserved bit in RX_LO_ICAL.
        ' Values 0–7 pass the mask unchanged and 8 is written as 0.
        Dim RSV_RX_LO_QCAL_FI As FieldInfo = meType.GetField("pvt_RSV_RX_LO_QCAL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RSV_RX_LO_QCAL As UInt16 = CType(RSV_RX_LO_QCAL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_LO_QCAL", RSV_RX_LO_QCAL))

        ' Example: a reserved value of 5 and a Q bias of 300 give 5 × 512 = &HA00 plus &H12C, so
        ' &HB2C is written.
        Dim RX_MXR_DIFF_QBIAS_FI As FieldInfo = meType.GetField("pvt_RX_MXR_DIFF_QBIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_MXR_DIFF_QBIAS As UInt16 = CType(RX_MXR_DIFF_QBIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_MXR_DIFF_QBIAS", RX_MXR_DIFF_QBIAS))

        ' RSV_RX_LO_QCAL takes 3 bits here (11:9), where its ICAL counterpart takes one bit.
        ' MXR_DIFF_QBIAS takes the 9 bits below it, 0–511.
        Dim val As UInt32 = 0 _
            + ((CType(RSV_RX_LO_QCAL_FI.GetValue(Me), UInt32) And &H7) << 9) _
            + ((CType(RX_MXR_DIFF_QBIAS_FI.GetValue(Me), UInt32) And &H1FF) << 0) _
            + &H0

        ' Only the QCAL word is written here. A caller that changes both mixer biases must call
        ' write_RX_LO_ICAL as well, since each method writes one register.
        writeRegister(REG_RX_LO_QCAL_ADDR, val)

        Return params
    End Function

    ''' <summary>
    ''' Packs five RX_LO_VCM fields into one word and writes it. The fields are a 2-bit reserved
    ''' field, two single bits and two 4-bit values, and the list returns them after REGISTER in
    ''' lookup order.
    ''' </summary>
    Public Function write_RX_LO_VCM() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_LO_VCM_ADDR As Byte = CType(meType.GetProperty("REG_RX_LO_VCM_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_LO_VCM_ADDR, UInt16)))

        ' The reserved field takes the top two bits, 11:10, so only 0–3 survive. A stored 5 is
        ' written as 1, since 5 And 3 = 1.
        Dim RSV_RX_LO_VCM_FI As FieldInfo = meType.GetField("pvt_RSV_RX_LO_VCM", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RSV_RX_LO_VCM As UInt16 = CType(RSV_RX_LO_VCM_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_LO_VCM", RSV_RX_LO_VCM))

        ' RDAC_ICTRL and VCM_CMN are single bits at 9 and 8. With both set and everything else 0,
        ' the word is &H200 + &H100 = &H300.
        Dim RX_LO_RDAC_ICTRL_FI As FieldInfo = meType.GetField("pvt_RX_LO_RDAC_ICTRL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LO_RDAC_ICTRL As UInt16 = CType(RX_LO_RDAC_ICTRL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LO_RDAC_ICTRL", RX_LO_RDAC_ICTRL))

        Dim RX_LO_VCM_CMN_FI As FieldInfo = meType.GetField("pvt_RX_LO_VCM_CMN", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LO_VCM_CMN As UInt16 = CType(RX_LO_VCM_CMN_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LO_VCM_CMN", RX_LO_VCM_CMN))

        ' VCM_I and VCM_Q are 4 bits each, 0–15. VCM_I fills bits 7:4 and VCM_Q fills bits 3:0 of
        ' the low byte.
        Dim RX_LO_VCM_I_FI As FieldInfo = meType.GetField("pvt_RX_LO_VCM_I", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LO_VCM_I As UInt16 = CType(RX_LO_VCM_I_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LO_VCM_I", RX_LO_VCM_I))

        Dim RX_LO_VCM_Q_FI As FieldInfo = meType.GetField("pvt_RX_LO_VCM_Q", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LO_VCM_Q As UInt16 = CType(RX_LO_VCM_Q_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LO_VCM_Q", RX_LO_VCM_Q))

        ' Layout: RSV 11:10, RDAC_ICTRL 9, VCM_CMN 8, VCM_I 7:4, VCM_Q 3:0. Example: VCM_I 6 and
        ' VCM_Q 9 with the rest 0 give &H60 + 9 = &H69.
        Dim val As UInt32 = 0 _
            + ((CType(RSV_RX_LO_VCM_FI.GetValue(Me), UInt32) And &H3) << 10) _
            + ((CType(RX_LO_RDAC_ICTRL_FI.GetValue(Me), UInt32) And &H1) << 9) _
            + ((CType(RX_LO_VCM_CMN_FI.GetValue(Me), UInt32) And &H1) << 8) _
            + ((CType(RX_LO_VCM_I_FI.GetValue(Me), UInt32) And &HF) << 4) _
            + ((CType(RX_LO_VCM_Q_FI.GetValue(Me), UInt32) And &HF) << 0) _
            + &H0

        writeRegister(REG_RX_LO_VCM_ADDR, val)

        Return params
    End Function

    Public Function write_RX_MXR_CAL() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_MXR_CAL_ADDR As Byte = CType(meType.GetProperty("REG_RX_MXR_CAL_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_MXR_CAL_ADDR, UInt16)))

        Dim RSV_RX_MXR_CAL_FI As FieldInfo = meType.GetField("pvt_RSV_RX_MXR_CAL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RSV_RX_MXR_CAL As UInt16 = CType(RSV_RX_MXR_CAL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_MXR_CAL", RSV_RX_MXR_CAL))

        ' RX_LNA1_CASC_BIAS has 2 bits at 9:8. The LNA2 cascode bias is packed into RX_LO_ICAL, so
        ' each cascode bias is set by a different method.
        Dim RX_LNA1_CASC_BIAS_FI As FieldInfo = meType.GetField("pvt_RX_LNA1_CASC_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LNA1_CASC_BIAS As UInt16 = CType(RX_LNA1_CASC_BIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA1_CASC_BIAS", RX_LNA1_CASC_BIAS))

        Dim RX_LODRV_CTUNE_FI As FieldInfo = meType.GetField("pvt_RX_LODRV_CTUNE", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LODRV_CTUNE As UInt16 = CType(RX_LODRV_CTUNE_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LODRV_CTUNE", RX_LODRV_CTUNE))

        Dim RX_MIX_RTUNE_I_FI As FieldInfo = meType.GetField("pvt_RX_MIX_RTUNE_I", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_MIX_RTUNE_I As UInt16 = CType(RX_MIX_RTUNE_I_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_MIX_RTUNE_I", RX_MIX_RTUNE_I))

        Dim RX_MIX_RTUNE_Q_FI As FieldInfo = meType.GetField("pvt_RX_MIX_RTUNE_Q", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_MIX_RTUNE_Q As UInt16 = CType(RX_MIX_RTUNE_Q_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_MIX_RTUNE_Q", RX_MIX_RTUNE_Q))

        ' Layout: RSV 11:10, LNA1_CASC_BIAS 9:8, LODRV_CTUNE 7:6, MIX_RTUNE_I 5:3, MIX_RTUNE_Q
        ' 2:0. Example: CTUNE 2 and RTUNE_I 5 with the rest 0 give &H80 + &H28 = &HA8.
        Dim val As UInt32 = 0 _
            + ((CType(RSV_RX_MXR_CAL_FI.GetValue(Me), UInt32) And &H3) << 10) _
            + ((CType(RX_LNA1_CASC_BIAS_FI.GetValue(Me), UInt32) And &H3) << 8) _
            + ((CType(RX_LODRV_CTUNE_FI.GetValue(Me), UInt32) And &H3) << 6) _
            + ((CType(RX_MIX_RTUNE_I_FI.GetValue(Me), UInt32) And &H7) << 3) _
            + ((CType(RX_MIX_RTUNE_Q_FI.GetValue(Me), UInt32) And &H7) << 0) _
            + &H0

        writeRegister(REG_RX_MXR_CAL_ADDR, val)

        Return params
    End Function

    Public Function write_RX_PPF() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_PPF_ADDR As Byte = CType(meType.GetProperty("REG_RX_PPF_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_PPF_ADDR, UInt16)))

        ' RX_LNA1_RTUNE is looked up first but lands in bit 10, below RX_LNA2_RTUNE in bit 11. The
        ' list order does not follow bit order.
        Dim RX_LNA1_RTUNE_FI As FieldInfo = meType.GetField("pvt_RX_LNA1_RTUNE", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LNA1_RTUNE As UInt16 = CType(RX_LNA1_RTUNE_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA1_RTUNE", RX_LNA1_RTUNE))

        Dim RX_LNA2_RTUNE_FI As FieldInfo = meType.GetField("pvt_RX_LNA2_RTUNE", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_LNA2_RTUNE As UInt16 = CType(RX_LNA2_RTUNE_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_LNA2_RTUNE", RX_LNA2_RTUNE))

        ' The PPF values are 5 bits each, 0–31. A stored 32 lists as 32 but is written as 0, and
        ' that keeps PPF_I from reaching the LNA bits.
        Dim RX_PPF_I_FI As FieldInfo = meType.GetField("pvt_RX_PPF_I", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_PPF_I As UInt16 = CType(RX_PPF_I_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_PPF_I", RX_PPF_I))

        Dim RX_PPF_Q_FI As FieldInfo = meType.GetField("pvt_RX_PPF_Q", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_PPF_Q As UInt16 = CType(RX_PPF_Q_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_PPF_Q", RX_PPF_Q))

        ' Layout: LNA2_RTUNE 11, LNA1_RTUNE 10, PPF_I 9:5, PPF_Q 4:0, with each PPF value in 0–31.
        ' Example: LNA1 1, LNA2 0, PPF_I 18, PPF_Q 5 give &H400 + &H240 + 5 = &H645.
        Dim val As UInt32 = 0 _
            + ((CType(RX_LNA1_RTUNE_FI.GetValue(Me), UInt32) And &H1) << 10) _
            + ((CType(RX_LNA2_RTUNE_FI.GetValue(Me), UInt32) And &H1) << 11) _
            + ((CType(RX_PPF_I_FI.GetValue(Me), UInt32) And &H1F) << 5) _
            + ((CType(RX_PPF_Q_FI.GetValue(Me), UInt32) And &H1F) << 0) _
            + &H0

        writeRegister(REG_RX_PPF_ADDR, val)

        Return params
    End Function

    ''' <summary>
    ''' Packs the 9-bit spare field and the 3-bit channel bias into RX_SPARE and writes it. The
    ''' returned list holds REGISTER, RSV_RX_SPARE and RX_CH_BIAS.
    ''' </summary>
    Public Function write_RX_SPARE() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_SPARE_ADDR As Byte = CType(meType.GetProperty("REG_RX_SPARE_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_SPARE_ADDR, UInt16)))

        ' The spare field is shifted up by 3, so its maximum of 511 becomes 511 × 8 = &HFF8.
        ' Together with a bias of 7 that gives &HFFF, the largest possible word.
        Dim RSV_RX_SPARE_FI As FieldInfo = meType.GetField("pvt_RSV_RX_SPARE", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RSV_RX_SPARE As UInt16 = CType(RSV_RX_SPARE_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_SPARE", RSV_RX_SPARE))

        ' RX_CH_BIAS occupies only bits 2:0. Values above 7 lose their upper bits in the word but
        ' appear in full in the list.
        Dim RX_CH_BIAS_FI As FieldInfo = meType.GetField("pvt_RX_CH_BIAS", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RX_CH_BIAS As UInt16 = CType(RX_CH_BIAS_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RX_CH_BIAS", RX_CH_BIAS))

        ' RSV_RX_SPARE fills bits 11:3 (0–511) and RX_CH_BIAS fills bits 2:0. A spare value of 1
        ' with a bias of 0 gives &H8.
        Dim val As UInt32 = 0 _
            + ((CType(RSV_RX_SPARE_FI.GetValue(Me), UInt32) And &H1FF) << 3) _
            + ((CType(RX_CH_BIAS_FI.GetValue(Me), UInt32) And &H7) << 0) _
            + &H0

        writeRegister(REG_RX_SPARE_ADDR, val)

        Return params
    End Function

    ''' <summary>
    ''' Packs the two 4-bit VGA controls, two aux bits and two switch bits into RX_VGA_SET and
    ''' writes it. The fields are looked up in name order, which differs from bit order.
    ''' </summary>
    Public Function write_RX_VGA_SET() As List(Of KeyValuePair(Of String, UInt16))
        Dim params As New List(Of KeyValuePair(Of String, UInt16))

        Dim REG_RX_VGA_SET_ADDR As Byte = CType(meType.GetProperty("REG_RX_VGA_SET_ADDR", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic).GetValue(Me), Byte)
        params.Add(New KeyValuePair(Of String, UInt16)("REGISTER", CType(REG_RX_VGA_SET_ADDR, UInt16)))

        ' RXVGA1_AUX goes to bit 2 and RXVGA2_AUX to bit 3. As with the controls, the VGA2 value
        ' sits above the VGA1 value.
        Dim RXVGA1_AUX_FI As FieldInfo = meType.GetField("pvt_RXVGA1_AUX", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA1_AUX As UInt16 = CType(RXVGA1_AUX_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA1_AUX", RXVGA1_AUX))

        ' RXVGA1_CTRL takes bits 7:4 and RXVGA2_CTRL takes bits 11:8, each 0–15. A stored 16 in
        ' either is written as 0.
        Dim RXVGA1_CTRL_FI As FieldInfo = meType.GetField("pvt_RXVGA1_CTRL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA1_CTRL As UInt16 = CType(RXVGA1_CTRL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA1_CTRL", RXVGA1_CTRL))

        Dim RXVGA2_AUX_FI As FieldInfo = meType.GetField("pvt_RXVGA2_AUX", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA2_AUX As UInt16 = CType(RXVGA2_AUX_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA2_AUX", RXVGA2_AUX))

        Dim RXVGA2_CTRL_FI As FieldInfo = meType.GetField("pvt_RXVGA2_CTRL", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA2_CTRL As UInt16 = CType(RXVGA2_CTRL_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA2_CTRL", RXVGA2_CTRL))

        ' The two switch fields are single bits. SW_0P25 goes to bit 0 and SW_3P5 to bit 1, so
        ' setting only SW_3P5 writes 2.
        Dim RXVGA_SW_0P25_FI As FieldInfo = meType.GetField("pvt_RXVGA_SW_0P25", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA_SW_0P25 As UInt16 = CType(RXVGA_SW_0P25_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA_SW_0P25", RXVGA_SW_0P25))

        Dim RXVGA_SW_3P5_FI As FieldInfo = meType.GetField("pvt_RXVGA_SW_3P5", BindingFlags.Instance + BindingFlags.Public + BindingFlags.NonPublic)
        Dim RXVGA_SW_3P5 As UInt16 = CType(RXVGA_SW_3P5_FI.GetValue(Me), UInt16)
        params.Add(New KeyValuePair(Of String, UInt16)("RXVGA_SW_3P5", RXVGA_SW_3P5))

        ' Layout: RXVGA2_CTRL 11:8, RXVGA1_CTRL 7:4, RXVGA2_AUX 3, RXVGA1_AUX 2, SW_3P5 1, SW_0P25
        ' 0. Example: VGA2_CTRL 10, VGA1_CTRL 3, VGA2_AUX 1 and SW_3P5 1, with the rest 0, give
        ' &HA00 + &H30 + 8 + 2 = &HA3A.
        Dim val As UInt32 = 0 _
            + ((CType(RXVGA1_AUX_FI.GetValue(Me), UInt32) And &H1) << 2) _
            + ((CType(RXVGA1_CTRL_FI.GetValue(Me), UInt32) And &HF) << 4) _
            + ((CType(RXVGA2_AUX_FI.GetValue(Me), UInt32) And &H1) << 3) _
            + ((CType(RXVGA2_CTRL_FI.GetValue(Me), UInt32) And &HF) << 8) _
            + ((CType(RXVGA_SW_0P25_FI.GetValue(Me), UInt32) And &H1) << 0) _
            + ((CType(RXVGA_SW_3P5_FI.GetValue(Me), UInt32) And &H1) << 1) _
            + &H0

        writeRegister(REG_RX_VGA_SET_ADDR, val)

        ' Seven entries are returned: REGISTER followed by the six raw field values in lookup
        ' order.
        Return params
    End Function

End Class
