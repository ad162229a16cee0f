' Packs groups of private f57xx settings into 12-bit register words and passes each word, with its
' register address, to writeRegister, one public function per register. Each function takes the
' same path: it reads the address from a REG_..._ADDR property and each setting from a pvt_ field,
' both by reflection, and records them in a name/value list. It then masks, shifts and sums the
' same fields into one UInt32. The functions only read the fields, so the pvt_ values must already
' hold the wanted settings when a write function is called. The returned list has "REGISTER" as
' its first entry, followed by one entry per field.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Reflection
Partial Public Class f57xx
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Builds and sends the TRX_ENABLE word, which holds twelve one-bit enables. The list shows the
    ''' field values as read, before masking, so a field holding 3 is listed as 3 even though only
    ''' its low bit, 1, reaches the register.
    ''' </summary>
    Public Function write_TRX_ENABLE() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        ' The flags include NonPublic, so a private property is found too. If no property has this
        ' name, GetProperty returns Nothing and the GetValue call throws before anything is
        ' written. Assigning the result to a Byte throws OverflowException when the address is
        ' above 255.
        l_addr = meType.GetProperty("REG_TRX_ENABLE_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        ' The address is stored first, widened to UShort, so a reader of the list can tell which
        ' register the following entries belong to.
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        ' The FieldInfo is kept in a local so the packing step below can read the field again
        ' without a second lookup.
        Dim l_f_RXVGA_EN As FieldInfo = meType.GetField("pvt_RXVGA_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        ' GetValue returns Object, which is converted to UShort here. A negative value, or one
        ' above 65535, throws at this point, before the register is written.
        Dim l_RXVGA_EN As UShort = l_f_RXVGA_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RXVGA_EN", l_RXVGA_EN))
        Dim l_f_RX_BIAS_EN As FieldInfo = meType.GetField("pvt_RX_BIAS_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_BIAS_EN As UShort = l_f_RX_BIAS_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_BIAS_EN", l_RX_BIAS_EN))
        Dim l_f_RX_LNA1_EN As FieldInfo = meType.GetField("pvt_RX_LNA1_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_LNA1_EN As UShort = l_f_RX_LNA1_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_LNA1_EN", l_RX_LNA1_EN))
        Dim l_f_RX_LNA2_EN As FieldInfo = meType.GetField("pvt_RX_LNA2_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_LNA2_EN As UShort = l_f_RX_LNA2_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_LNA2_EN", l_RX_LNA2_EN))
        Dim l_f_RX_LODRV_EN As FieldInfo = meType.GetField("pvt_RX_LODRV_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_LODRV_EN As UShort = l_f_RX_LODRV_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_LODRV_EN", l_RX_LODRV_EN))
        Dim l_f_RX_MXR_EN As FieldInfo = meType.GetField("pvt_RX_MXR_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_MXR_EN As UShort = l_f_RX_MXR_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_MXR_EN", l_RX_MXR_EN))
        Dim l_f_TXVGA_EN As FieldInfo = meType.GetField("pvt_TXVGA_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXVGA_EN As UShort = l_f_TXVGA_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXVGA_EN", l_TXVGA_EN))
        Dim l_f_TX_BIAS_EN As FieldInfo = meType.GetField("pvt_TX_BIAS_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_BIAS_EN As UShort = l_f_TX_BIAS_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_BIAS_EN", l_TX_BIAS_EN))
        Dim l_f_TX_DRV_EN As FieldInfo = meType.GetField("pvt_TX_DRV_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_DRV_EN As UShort = l_f_TX_DRV_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_DRV_EN", l_TX_DRV_EN))
        Dim l_f_TX_LODRV_EN As FieldInfo = meType.GetField("pvt_TX_LODRV_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_LODRV_EN As UShort = l_f_TX_LODRV_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_LODRV_EN", l_TX_LODRV_EN))
        Dim l_f_TX_MXR_EN As FieldInfo = meType.GetField("pvt_TX_MXR_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_MXR_EN As UShort = l_f_TX_MXR_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_MXR_EN", l_TX_MXR_EN))
        Dim l_f_TX_PA_EN As FieldInfo = meType.GetField("pvt_TX_PA_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_PA_EN As UShort = l_f_TX_PA_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_PA_EN", l_TX_PA_EN))
        ' Bit layout, with the shift shown in brackets: RXVGA(0), RX_LODRV(1), RX_MXR(2),
        ' RX_LNA2(3), RX_LNA1(4), RX_BIAS(5), TXVGA(6), TX_LODRV(7), TX_MXR(8), TX_DRV(9),
        ' TX_PA(10), TX_BIAS(11). The terms are summed in list order, not bit order. The masked
        ' fields never overlap, so "+" acts as a bitwise Or. For example, RXVGA_EN=1, TX_PA_EN=1
        ' and all others 0 gives 1 + 1024 = &H401. Bits 12 and up stay zero.
        Dim l_data32 As UInt32 = ((CType(l_f_RXVGA_EN.GetValue(Me), UInt32) And &H1) << 0) + ((CType(l_f_RX_BIAS_EN.GetValue(Me), UInt32) And &H1) << 5) + ((CType(l_f_RX_LNA1_EN.GetValue(Me), UInt32) And &H1) << 4) + ((CType(l_f_RX_LNA2_EN.GetValue(Me), UInt32) And &H1) << 3) + ((CType(l_f_RX_LODRV_EN.GetValue(Me), UInt32) And &H1) << 1) + ((CType(l_f_RX_MXR_EN.GetValue(Me), UInt32) And &H1) << 2) + ((CType(l_f_TXVGA_EN.GetValue(Me), UInt32) And &H1) << 6) + ((CType(l_f_TX_BIAS_EN.GetValue(Me), UInt32) And &H1) << 11) + ((CType(l_f_TX_DRV_EN.GetValue(Me), UInt32) And &H1) << 9) + ((CType(l_f_TX_LODRV_EN.GetValue(Me), UInt32) And &H1) << 7) + ((CType(l_f_TX_MXR_EN.GetValue(Me), UInt32) And &H1) << 8) + ((CType(l_f_TX_PA_EN.GetValue(Me), UInt32) And &H1) << 10) + &H0
        ' writeRegister is called only after every field has been read and listed. If it throws,
        ' the list is not returned.
        writeRegister(l_addr, l_data32)

        ' The list is in reading order, which is not bit order. A caller that decodes by position
        ' must use the keys, not the indices.
        Return l_list
    End Function

    ''' <summary>
    ''' Sends the TRX_SPARE word, which holds three multi-bit fields. The locals l_txtnch, l_txib
    ''' and l_txqb hold the listed values of TX_LODRV_CTUNE, TX_LODRV_TAIL_IBIAS and
    ''' TX_LODRV_TAIL_QBIAS.
    ''' </summary>
    Public Function write_TRX_SPARE() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        ' This lookup fails in the same ways as the one in write_TRX_ENABLE: a missing property
        ' throws, and so does a value above 255.
        l_addr = meType.GetProperty("REG_TRX_SPARE_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        Dim l_f_TX_LODRV_CTUNE As FieldInfo = meType.GetField("pvt_TX_LODRV_CTUNE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_txtnch As UShort = l_f_TX_LODRV_CTUNE.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_LODRV_CTUNE", l_txtnch))
        Dim l_f_TX_LODRV_TAIL_IBIAS As FieldInfo = meType.GetField("pvt_TX_LODRV_TAIL_IBIAS", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_txib As UShort = l_f_TX_LODRV_TAIL_IBIAS.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_LODRV_TAIL_IBIAS", l_txib))
        Dim l_f_TX_LODRV_TAIL_QBIAS As FieldInfo = meType.GetField("pvt_TX_LODRV_TAIL_QBIAS", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_txqb As UShort = l_f_TX_LODRV_TAIL_QBIAS.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_LODRV_TAIL_QBIAS", l_txqb))
        ' TX_LODRV_CTUNE is two bits at 10-11, TX_LODRV_TAIL_IBIAS five bits at 5-9 and
        ' TX_LODRV_TAIL_QBIAS five bits at 0-4, together covering bits 0-11. For example, CTUNE=2,
        ' IBIAS=3 and QBIAS=31 gives 2048 + 96 + 31 = 2175 = &H87F. An IBIAS of 40 (&H28) would be
        ' masked to 8.
        Dim l_data32 As UInt32 = ((CType(l_f_TX_LODRV_CTUNE.GetValue(Me), UInt32) And &H3) << 10) + ((CType(l_f_TX_LODRV_TAIL_IBIAS.GetValue(Me), UInt32) And &H1F) << 5) + ((CType(l_f_TX_LODRV_TAIL_QBIAS.GetValue(Me), UInt32) And &H1F) << 0) + &H0
        ' The masked word goes to the register, while l_list keeps the unmasked values read above.
        writeRegister(l_addr, l_data32)

        Return l_list
    End Function

    ''' <summary>
    ''' Sends the TRX_WARMUP word. Its twelve one-bit fields mirror the enables in write_TRX_ENABLE,
    ''' with the same names plus a WU suffix.
    ''' </summary>
    Public Function write_TRX_WARMUP() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        ' As in the other functions, a missing property, or an address above 255, throws before
        ' anything is written.
        l_addr = meType.GetProperty("REG_TRX_WARMUP_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        Dim l_f_RXVGA_WU_EN As FieldInfo = meType.GetField("pvt_RXVGA_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RXVGA_WU_EN As UShort = l_f_RXVGA_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RXVGA_WU_EN", l_RXVGA_WU_EN))
        Dim l_f_RX_BIAS_WU_EN As FieldInfo = meType.GetField("pvt_RX_BIAS_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_BIAS_WU_EN As UShort = l_f_RX_BIAS_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_BIAS_WU_EN", l_RX_BIAS_WU_EN))
        Dim l_f_RX_LNA1_WU_EN As FieldInfo = meType.GetField("pvt_RX_LNA1_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_LNA1_WU_EN As UShort = l_f_RX_LNA1_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_LNA1_WU_EN", l_RX_LNA1_WU_EN))
        Dim l_f_RX_LNA2_WU_EN As FieldInfo = meType.GetField("pvt_RX_LNA2_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_LNA2_WU_EN As UShort = l_f_RX_LNA2_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_LNA2_WU_EN", l_RX_LNA2_WU_EN))
        Dim l_f_RX_LODRV_WU_EN As FieldInfo = meType.GetField("pvt_RX_LODRV_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_LODRV_WU_EN As UShort = l_f_RX_LODRV_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_LODRV_WU_EN", l_RX_LODRV_WU_EN))
        Dim l_f_RX_MXR_WU_EN As FieldInfo = meType.GetField("pvt_RX_MXR_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RX_MXR_WU_EN As UShort = l_f_RX_MXR_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RX_MXR_WU_EN", l_RX_MXR_WU_EN))
        Dim l_f_TXVGA_WU_EN As FieldInfo = meType.GetField("pvt_TXVGA_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXVGA_WU_EN As UShort = l_f_TXVGA_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXVGA_WU_EN", l_TXVGA_WU_EN))
        Dim l_f_TX_BIAS_WU_EN As FieldInfo = meType.GetField("pvt_TX_BIAS_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_BIAS_WU_EN As UShort = l_f_TX_BIAS_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_BIAS_WU_EN", l_TX_BIAS_WU_EN))
        Dim l_f_TX_DRV_WU_EN As FieldInfo = meType.GetField("pvt_TX_DRV_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_DRV_WU_EN As UShort = l_f_TX_DRV_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_DRV_WU_EN", l_TX_DRV_WU_EN))
        Dim l_f_TX_LODRV_WU_EN As FieldInfo = meType.GetField("pvt_TX_LODRV_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_LODRV_WU_EN As UShort = l_f_TX_LODRV_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_LODRV_WU_EN", l_TX_LODRV_WU_EN))
        Dim l_f_TX_MXR_WU_EN As FieldInfo = meType.GetField("pvt_TX_MXR_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_MXR_WU_EN As UShort = l_f_TX_MXR_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_MXR_WU_EN", l_TX_MXR_WU_EN))
        Dim l_f_TX_PA_WU_EN As FieldInfo = meType.GetField("pvt_TX_PA_WU_EN", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_PA_WU_EN As UShort = l_f_TX_PA_WU_EN.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_PA_WU_EN", l_TX_PA_WU_EN))
        ' This uses the same bit positions as write_TRX_ENABLE, so each warm-up bit lines up with
        ' its enable bit. For example, RX_LNA1_WU_EN=1 and TX_BIAS_WU_EN=1 gives 16 + 2048 =
        ' &H810. Only bit 0 of each field is kept.
        Dim l_data32 As UInt32 = ((CType(l_f_RXVGA_WU_EN.GetValue(Me), UInt32) And &H1) << 0) + ((CType(l_f_RX_BIAS_WU_EN.GetValue(Me), UInt32) And &H1) << 5) + ((CType(l_f_RX_LNA1_WU_EN.GetValue(Me), UInt32) And &H1) << 4) + ((CType(l_f_RX_LNA2_WU_EN.GetValue(Me), UInt32) And &H1) << 3) + ((CType(l_f_RX_LODRV_WU_EN.GetValue(Me), UInt32) And &H1) << 1) + ((CType(l_f_RX_MXR_WU_EN.GetValue(Me), UInt32) And &H1) << 2) + ((CType(l_f_TXVGA_WU_EN.GetValue(Me), UInt32) And &H1) << 6) + ((CType(l_f_TX_BIAS_WU_EN.GetValue(Me), UInt32) And &H1) << 11) + ((CType(l_f_TX_DRV_WU_EN.GetValue(Me), UInt32) And &H1) << 9) + ((CType(l_f_TX_LODRV_WU_EN.GetValue(Me), UInt32) And &H1) << 7) + ((CType(l_f_TX_MXR_WU_EN.GetValue(Me), UInt32) And &H1) << 8) + ((CType(l_f_TX_PA_WU_EN.GetValue(Me), UInt32) And &H1) << 10) + &H0
        ' The word is written only after all twelve fields have converted to UShort without error.
        writeRegister(l_addr, l_data32)

        Return l_list
    End Function

    ''' <summary>
    ''' Sends the TXLO_BIAS word, which holds four three-bit fields.
    ''' </summary>
    Public Function write_TXLO_BIAS() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        l_addr = meType.GetProperty("REG_TXLO_BIAS_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        Dim l_f_TXLO_BIAS_2X As FieldInfo = meType.GetField("pvt_TXLO_BIAS_2X", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_BIAS_2X As UShort = l_f_TXLO_BIAS_2X.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_BIAS_2X", l_TXLO_BIAS_2X))
        Dim l_f_TXLO_BIAS_4X As FieldInfo = meType.GetField("pvt_TXLO_BIAS_4X", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_BIAS_4X As UShort = l_f_TXLO_BIAS_4X.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_BIAS_4X", l_TXLO_BIAS_4X))
        Dim l_f_TXLO_BIAS_BUF As FieldInfo = meType.GetField("pvt_TXLO_BIAS_BUF", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_BIAS_BUF As UShort = l_f_TXLO_BIAS_BUF.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_BIAS_BUF", l_TXLO_BIAS_BUF))
        Dim l_f_TXLO_BIAS_BUF_10G As FieldInfo = meType.GetField("pvt_TXLO_BIAS_BUF_10G", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_BIAS_BUF_10G As UShort = l_f_TXLO_BIAS_BUF_10G.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_BIAS_BUF_10G", l_TXLO_BIAS_BUF_10G))
        ' TXLO_BIAS_4X is at bits 0-2, TXLO_BIAS_2X at 3-5, TXLO_BIAS_BUF_10G at 6-8 and
        ' TXLO_BIAS_BUF at 9-11. For example, 2X=1, 4X=2, BUF=4 and BUF_10G=3 gives 8 + 2 + 2048 +
        ' 192 = 2250 = &H8CA. A value of 9 in any field keeps only its low three bits, giving 1.
        Dim l_data32 As UInt32 = ((CType(l_f_TXLO_BIAS_2X.GetValue(Me), UInt32) And &H7) << 3) + ((CType(l_f_TXLO_BIAS_4X.GetValue(Me), UInt32) And &H7) << 0) + ((CType(l_f_TXLO_BIAS_BUF.GetValue(Me), UInt32) And &H7) << 9) + ((CType(l_f_TXLO_BIAS_BUF_10G.GetValue(Me), UInt32) And &H7) << 6) + &H0
        ' Only the masked word goes to the register. The list still shows the values as read.
        writeRegister(l_addr, l_data32)

        Return l_list
    End Function

    ''' <summary>
    ''' Sends the TXLO_CTRL word, which mixes single bits with three-bit fields.
    ''' </summary>
    Public Function write_TXLO_CTRL() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        ' As in the other functions, the address lookup throws if the property is missing or its
        ' value is above 255.
        l_addr = meType.GetProperty("REG_TXLO_CTRL_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        Dim l_f_RSV_TX_LO_CTRL As FieldInfo = meType.GetField("pvt_RSV_TX_LO_CTRL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RSV_TX_LO_CTRL As UShort = l_f_RSV_TX_LO_CTRL.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RSV_TX_LO_CTRL", l_RSV_TX_LO_CTRL))
        Dim l_f_TXLO_BG_PT As FieldInfo = meType.GetField("pvt_TXLO_BG_PT", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_BG_PT As UShort = l_f_TXLO_BG_PT.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_BG_PT", l_TXLO_BG_PT))
        Dim l_f_TXLO_CT_2X As FieldInfo = meType.GetField("pvt_TXLO_CT_2X", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_CT_2X As UShort = l_f_TXLO_CT_2X.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_CT_2X", l_TXLO_CT_2X))
        Dim l_f_TXLO_CT_4X As FieldInfo = meType.GetField("pvt_TXLO_CT_4X", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_CT_4X As UShort = l_f_TXLO_CT_4X.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_CT_4X", l_TXLO_CT_4X))
        Dim l_f_TXLO_CT_BUF As FieldInfo = meType.GetField("pvt_TXLO_CT_BUF", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_CT_BUF As UShort = l_f_TXLO_CT_BUF.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_CT_BUF", l_TXLO_CT_BUF))
        Dim l_f_TXLO_SEL As FieldInfo = meType.GetField("pvt_TXLO_SEL", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TXLO_SEL As UShort = l_f_TXLO_SEL.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TXLO_SEL", l_TXLO_SEL))
        ' TXLO_SEL is bit 0, TXLO_BG_PT bit 1, TXLO_CT_4X bits 2-4, TXLO_CT_2X bits 5-7,
        ' TXLO_CT_BUF bits 8-10 and RSV_TX_LO_CTRL bit 11. For example, SEL=1, CT_4X=5 and
        ' CT_BUF=2 with the rest 0 gives 1 + 20 + 512 = 533 = &H215.
        Dim l_data32 As UInt32 = ((CType(l_f_RSV_TX_LO_CTRL.GetValue(Me), UInt32) And &H1) << 11) + ((CType(l_f_TXLO_BG_PT.GetValue(Me), UInt32) And &H1) << 1) + ((CType(l_f_TXLO_CT_2X.GetValue(Me), UInt32) And &H7) << 5) + ((CType(l_f_TXLO_CT_4X.GetValue(Me), UInt32) And &H7) << 2) + ((CType(l_f_TXLO_CT_BUF.GetValue(Me), UInt32) And &H7) << 8) + ((CType(l_f_TXLO_SEL.GetValue(Me), UInt32) And &H1) << 0) + &H0
        ' A nonzero RSV_TX_LO_CTRL reaches bit 11 like any other field, since nothing here forces
        ' it to zero.
        writeRegister(l_addr, l_data32)

        Return l_list
    End Function

    ''' <summary>
    ''' Sends the TXLO_SPARE word, which is a single twelve-bit field.
    ''' </summary>
    Public Function write_TXLO_SPARE() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        l_addr = meType.GetProperty("REG_TXLO_SPARE_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        Dim l_f_RSV_TXLO_SPARE As FieldInfo = meType.GetField("pvt_RSV_TXLO_SPARE", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_RSV_TXLO_SPARE As UShort = l_f_RSV_TXLO_SPARE.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("RSV_TXLO_SPARE", l_RSV_TXLO_SPARE))
        ' Only the low twelve bits are kept. For example, a field value of &H1234 is written as
        ' &H234, while the list still reports &H1234.
        Dim l_data32 As UInt32 = ((CType(l_f_RSV_TXLO_SPARE.GetValue(Me), UInt32) And &HFFF) << 0) + &H0
        ' This follows the same sequence as the other functions: the list is complete before the
        ' write, and an exception from writeRegister leaves it unreturned.
        writeRegister(l_addr, l_data32)

        Return l_list
    End Function

    ''' <summary>
    ''' Sends the TX_BIAS1 word, which holds five fields of one to three bits.
    ''' </summary>
    Public Function write_TX_BIAS1() As List(Of KeyValuePair(Of String, UShort))
        Dim l_list As New List(Of KeyValuePair(Of String, UShort))
        Dim l_addr As Byte
        ' As in the other functions, the address lookup throws if the property is missing or its
        ' value is above 255.
        l_addr = meType.GetProperty("REG_TX_BIAS1_ADDR", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("REGISTER", l_addr))
        Dim l_f_TX_CH_BIAS As FieldInfo = meType.GetField("pvt_TX_CH_BIAS", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_CH_BIAS As UShort = l_f_TX_CH_BIAS.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_CH_BIAS", l_TX_CH_BIAS))
        Dim l_f_TX_PA_BIAS_R As FieldInfo = meType.GetField("pvt_TX_PA_BIAS_R", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_PA_BIAS_R As UShort = l_f_TX_PA_BIAS_R.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_PA_BIAS_R", l_TX_PA_BIAS_R))
        Dim l_f_TX_RFVGA_BIAS As FieldInfo = meType.GetField("pvt_TX_RFVGA_BIAS", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_RFVGA_BIAS As UShort = l_f_TX_RFVGA_BIAS.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_RFVGA_BIAS", l_TX_RFVGA_BIAS))
        Dim l_f_TX_RFVGA_RDAMP As FieldInfo = meType.GetField("pvt_TX_RFVGA_RDAMP", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_RFVGA_RDAMP As UShort = l_f_TX_RFVGA_RDAMP.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_RFVGA_RDAMP", l_TX_RFVGA_RDAMP))
        Dim l_f_TX_SW_BIAS As FieldInfo = meType.GetField("pvt_TX_SW_BIAS", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Dim l_TX_SW_BIAS As UShort = l_f_TX_SW_BIAS.GetValue(Me)
        l_list.Add(New KeyValuePair(Of String, UShort)("TX_SW_BIAS", l_TX_SW_BIAS))
        ' TX_CH_BIAS is at bits 0-2, TX_RFVGA_RDAMP at bit 3, TX_SW_BIAS at 4-6, TX_RFVGA_BIAS at
        ' 7-9 and TX_PA_BIAS_R at 10-11. For example, CH_BIAS=3, RDAMP=1, SW_BIAS=2, RFVGA_BIAS=4
        ' and PA_BIAS_R=1 gives 3 + 8 + 32 + 512 + 1024 = 1579 = &H62B.
        Dim l_data32 As UInt32 = ((CType(l_f_TX_CH_BIAS.GetValue(Me), UInt32) And &H7) << 0) + ((CType(l_f_TX_PA_BIAS_R.GetValue(Me), UInt32) And &H3) << 10) + ((CType(l_f_TX_RFVGA_BIAS.GetValue(Me), UInt32) And &H7) << 7) + ((CType(l_f_TX_RFVGA_RDAMP.GetValue(Me), UInt32) And &H1) << 3) + ((CType(l_f_TX_SW_BIAS.GetValue(Me), UInt32) And &H7) << 4) + &H0
        ' As in every function here, bits above 11 are always zero, because no field's shift plus
        ' width goes past bit 11.
        writeRegister(l_addr, l_data32)

        Return l_list
    End Function

End Class
