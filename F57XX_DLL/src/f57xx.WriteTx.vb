' Each write_ function gathers the current values of several instance fields by reflection, packs
' them into a 12-bit word, sends it to writeRegister at the address held by a REG_*_ADDR property,
' and returns that address and each field value as name/value pairs. read_ADC_CLK_CTRL works the
' other way for one register: it reads a word with readRegister and splits it into three 4-bit
' values stored back into instance fields. Every field and address property is found by a string
' name at run time, so a name that no longer matches compiles fine and fails with a
' NullReferenceException only when the method runs. The functions share only these fields and
' meType, and don't depend on each other's call order; each write sends the fields as they stand
' at the moment of the call.
Option Strict On
Option Explicit On

Imports System.ComponentModel

Partial Public Class f57xx
    Implements INotifyPropertyChanged

#Region "Methods"

    ''' <summary>
    ''' Packs PA_BIAS into bits 0-3, DRV_BIAS into bits 4-7, PA_CASC_BIAS into bits 8-10 and
    ''' PA_BG_PT into bit 11. It then writes the word and returns the address followed by the four
    ''' field values.
    ''' </summary>
    Public Function write_TX_BIAS2() As List(Of KeyValuePair(Of String, UShort))
        ' The first entry is always the "REGISTER" address. The rest follow in the order the
        ' fields are read below, keyed by the field name without its pvt_ prefix.
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_BIAS2_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        ' The Byte address widens to UShort here. If the REG_TX_BIAS2_ADDR lookup above finds no
        ' property, GetProperty returns Nothing and GetValue throws NullReferenceException. A
        ' value over 255 makes CByte throw OverflowException.
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TX_DRV_BIAS
        Dim fTX_DRV_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        ' CUShort throws OverflowException if the field holds a value outside 0-65535. The same
        ' holds for every field read in this file. The list stores the value before masking, so an
        ' out-of-range value appears in full there while only its low bits reach the register.
        Dim lTX_DRV_BIAS As UShort = CUShort(fTX_DRV_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_DRV_BIAS", lTX_DRV_BIAS))

        'Get TX_PA_BG_PT
        Dim fTX_PA_BG_PT As Reflection.FieldInfo = meType.GetField("pvt_TX_PA_BG_PT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PA_BG_PT As UShort = CUShort(fTX_PA_BG_PT.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PA_BG_PT", lTX_PA_BG_PT))

        'Get TX_PA_BIAS
        Dim fTX_PA_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_PA_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PA_BIAS As UShort = CUShort(fTX_PA_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PA_BIAS", lTX_PA_BIAS))

        'Get TX_PA_CASC_BIAS
        Dim fTX_PA_CASC_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_PA_CASC_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PA_CASC_BIAS As UShort = CUShort(fTX_PA_CASC_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PA_CASC_BIAS", lTX_PA_CASC_BIAS))

        ' Example: DRV_BIAS=5, PA_BG_PT=1, PA_BIAS=3, PA_CASC_BIAS=2 gives 0x050 + 0x800 + 0x003 +
        ' 0x200 = 0xA53. The masks keep each field inside its own bits, so the sum equals a
        ' bitwise Or, and the trailing 0UI term adds nothing. The fields are read again with
        ' GetValue here instead of taking the locals above.
        Dim lData As UInteger = CUInt(((CUInt(fTX_DRV_BIAS.GetValue(Me)) And 15) << 4) + _
                                      ((CUInt(fTX_PA_BG_PT.GetValue(Me)) And 1) << 11) + _
                                      ((CUInt(fTX_PA_BIAS.GetValue(Me)) And 15) << 0) + _
                                      ((CUInt(fTX_PA_CASC_BIAS.GetValue(Me)) And 7) << 8) + _
                                      (0UI << 0))

        ' The write comes after the list is complete. If writeRegister throws, the caller gets the
        ' exception and no list.
        Me.writeRegister(lAddr, lData)

        ' The returned pairs record the unmasked field values and the address, not the packed word
        ' that was sent.
        Return listRegister

    End Function

    ''' <summary>
    ''' Layout: TXVGA1_BIAS in bits 0-3, TXVGA2_BIAS in bits 4-6, TX_RFVGA_CTRL in bits 7-10 and
    ''' RSV_TX_FE_SET in bit 11. Together they fill bits 0-11 with no overlap.
    ''' </summary>
    Public Function write_TX_FE_SET() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_FE_SET_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get RSV_TX_FE_SET
        Dim fRSV_TX_FE_SET As Reflection.FieldInfo = meType.GetField("pvt_RSV_TX_FE_SET", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lRSV_TX_FE_SET As UShort = CUShort(fRSV_TX_FE_SET.GetValue(Me))
        ' Each pair is added right after its field is read, so the list order matches the order of
        ' the lookups in this method, not the bit order.
        listRegister.Add(New KeyValuePair(Of String, UShort)("RSV_TX_FE_SET", lRSV_TX_FE_SET))

        'Get TXVGA1_BIAS
        Dim fTXVGA1_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TXVGA1_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA1_BIAS As UShort = CUShort(fTXVGA1_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA1_BIAS", lTXVGA1_BIAS))

        'Get TXVGA2_BIAS
        Dim fTXVGA2_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TXVGA2_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA2_BIAS As UShort = CUShort(fTXVGA2_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA2_BIAS", lTXVGA2_BIAS))

        'Get TX_RFVGA_CTRL
        Dim fTX_RFVGA_CTRL As Reflection.FieldInfo = meType.GetField("pvt_TX_RFVGA_CTRL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_RFVGA_CTRL As UShort = CUShort(fTX_RFVGA_CTRL.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_RFVGA_CTRL", lTX_RFVGA_CTRL))

        ' Example: TXVGA1_BIAS=9, TXVGA2_BIAS=7, TX_RFVGA_CTRL=15, RSV_TX_FE_SET=0 gives 0x009 +
        ' 0x070 + 0x780 = 0x7F9. A stored TX_RFVGA_CTRL of 16 would mask to 0 here while the list
        ' still reports 16.
        Dim lData As UInteger = CUInt(((CUInt(fRSV_TX_FE_SET.GetValue(Me)) And 1) << 11) + _
                                      ((CUInt(fTXVGA1_BIAS.GetValue(Me)) And 15) << 0) + _
                                      ((CUInt(fTXVGA2_BIAS.GetValue(Me)) And 7) << 4) + _
                                      ((CUInt(fTX_RFVGA_CTRL.GetValue(Me)) And 15) << 7) + _
                                      (0UI << 0))

        ' Uses the same writeRegister path as every write_ function in this file. Only the address
        ' and the packed word differ.
        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Packs two fields: TX_MXR_DIFF_IBIAS as a 9-bit value (0-511) in bits 0-8, and TXVGA_BIAS as
    ''' a 3-bit value in bits 9-11.
    ''' </summary>
    Public Function write_TX_LO_ICAL() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_LO_ICAL_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TXVGA_BIAS
        Dim fTXVGA_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TXVGA_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA_BIAS As UShort = CUShort(fTXVGA_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA_BIAS", lTXVGA_BIAS))

        'Get TX_MXR_DIFF_IBIAS
        Dim fTX_MXR_DIFF_IBIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_DIFF_IBIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_MXR_DIFF_IBIAS As UShort = CUShort(fTX_MXR_DIFF_IBIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_MXR_DIFF_IBIAS", lTX_MXR_DIFF_IBIAS))

        ' Example: TXVGA_BIAS=4, TX_MXR_DIFF_IBIAS=300 gives 0x800 + 0x12C = 0x92C. The 511 mask
        ' stops a larger bias from spilling into bit 9, so 512 writes as 0.
        Dim lData As UInteger = CUInt(((CUInt(fTXVGA_BIAS.GetValue(Me)) And 7) << 9) + _
                                      ((CUInt(fTX_MXR_DIFF_IBIAS.GetValue(Me)) And 511) << 0) + _
                                      (0UI << 0))

        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Same layout as write_TX_LO_ICAL, with TX_MXR_BIAS in bits 9-11 and TX_MXR_DIFF_QBIAS in bits
    ''' 0-8. Equal values give an equal word, sent to a different address.
    ''' </summary>
    Public Function write_TX_LO_QCAL() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_LO_QCAL_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TX_MXR_BIAS
        Dim fTX_MXR_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_MXR_BIAS As UShort = CUShort(fTX_MXR_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_MXR_BIAS", lTX_MXR_BIAS))

        'Get TX_MXR_DIFF_QBIAS
        Dim fTX_MXR_DIFF_QBIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_DIFF_QBIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_MXR_DIFF_QBIAS As UShort = CUShort(fTX_MXR_DIFF_QBIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_MXR_DIFF_QBIAS", lTX_MXR_DIFF_QBIAS))

        ' Example: TX_MXR_BIAS=1, TX_MXR_DIFF_QBIAS=511 gives 0x200 + 0x1FF = 0x3FF. That is the
        ' largest word possible with bits 10 and 11 clear.
        Dim lData As UInteger = CUInt(((CUInt(fTX_MXR_BIAS.GetValue(Me)) And 7) << 9) + _
                                      ((CUInt(fTX_MXR_DIFF_QBIAS.GetValue(Me)) And 511) << 0) + _
                                      (0UI << 0))

        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Layout: TX_LO_VCM_Q in bits 0-3, TX_LO_VCM_I in bits 4-7, TX_LO_VCM_CMN in bit 8 and
    ''' TX_LODRV_BIAS in bits 9-11.
    ''' </summary>
    Public Function write_TX_LO_VCM() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_LO_VCM_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TX_LODRV_BIAS
        Dim fTX_LODRV_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_LODRV_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_LODRV_BIAS As UShort = CUShort(fTX_LODRV_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_LODRV_BIAS", lTX_LODRV_BIAS))

        'Get TX_LO_VCM_CMN
        Dim fTX_LO_VCM_CMN As Reflection.FieldInfo = meType.GetField("pvt_TX_LO_VCM_CMN", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_LO_VCM_CMN As UShort = CUShort(fTX_LO_VCM_CMN.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_LO_VCM_CMN", lTX_LO_VCM_CMN))

        'Get TX_LO_VCM_I
        Dim fTX_LO_VCM_I As Reflection.FieldInfo = meType.GetField("pvt_TX_LO_VCM_I", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_LO_VCM_I As UShort = CUShort(fTX_LO_VCM_I.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_LO_VCM_I", lTX_LO_VCM_I))

        'Get TX_LO_VCM_Q
        Dim fTX_LO_VCM_Q As Reflection.FieldInfo = meType.GetField("pvt_TX_LO_VCM_Q", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_LO_VCM_Q As UShort = CUShort(fTX_LO_VCM_Q.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_LO_VCM_Q", lTX_LO_VCM_Q))

        ' Example: TX_LODRV_BIAS=2, TX_LO_VCM_CMN=1, TX_LO_VCM_I=8, TX_LO_VCM_Q=8 gives 0x400 +
        ' 0x100 + 0x080 + 0x008 = 0x588. Only bit 0 of TX_LO_VCM_CMN is kept, so 2 writes as 0 and
        ' 3 as 1.
        Dim lData As UInteger = CUInt(((CUInt(fTX_LODRV_BIAS.GetValue(Me)) And 7) << 9) + _
                                      ((CUInt(fTX_LO_VCM_CMN.GetValue(Me)) And 1) << 8) + _
                                      ((CUInt(fTX_LO_VCM_I.GetValue(Me)) And 15) << 4) + _
                                      ((CUInt(fTX_LO_VCM_Q.GetValue(Me)) And 15) << 0) + _
                                      (0UI << 0))

        ' By this point the four lookups above have all succeeded. A missing field would already
        ' have thrown before any register write.
        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Packs two 5-bit fields (0-31): TX_MXR_TAIL_QBIAS in bits 0-4 and TX_MXR_TAIL_IBIAS in bits
    ''' 5-9. TX_MXR_SPARE fills bits 10-11.
    ''' </summary>
    Public Function write_TX_MXR_CAL() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_MXR_CAL_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TX_MXR_SPARE
        Dim fTX_MXR_SPARE As Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_SPARE", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_MXR_SPARE As UShort = CUShort(fTX_MXR_SPARE.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_MXR_SPARE", lTX_MXR_SPARE))

        'Get TX_MXR_TAIL_IBIAS
        Dim fTX_MXR_TAIL_IBIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_TAIL_IBIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_MXR_TAIL_IBIAS As UShort = CUShort(fTX_MXR_TAIL_IBIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_MXR_TAIL_IBIAS", lTX_MXR_TAIL_IBIAS))

        'Get TX_MXR_TAIL_QBIAS
        Dim fTX_MXR_TAIL_QBIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_TAIL_QBIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_MXR_TAIL_QBIAS As UShort = CUShort(fTX_MXR_TAIL_QBIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_MXR_TAIL_QBIAS", lTX_MXR_TAIL_QBIAS))

        ' Example: TX_MXR_SPARE=1, TX_MXR_TAIL_IBIAS=31, TX_MXR_TAIL_QBIAS=0 gives 0x400 + 0x3E0 =
        ' 0x7E0. A tail bias of 32 masks to 0, not to the next bit.
        Dim lData As UInteger = CUInt(((CUInt(fTX_MXR_SPARE.GetValue(Me)) And 3) << 10) + _
                                      ((CUInt(fTX_MXR_TAIL_IBIAS.GetValue(Me)) And 31) << 5) + _
                                      ((CUInt(fTX_MXR_TAIL_QBIAS.GetValue(Me)) And 31) << 0) + _
                                      (0UI << 0))

        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Uses the same bit layout as write_TX_MXR_CAL: TX_PPF_Q in bits 0-4, TX_PPF_I in bits 5-9 and
    ''' TXVGA_SPARE in bits 10-11.
    ''' </summary>
    Public Function write_TX_PPF() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_PPF_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TXVGA_SPARE
        Dim fTXVGA_SPARE As Reflection.FieldInfo = meType.GetField("pvt_TXVGA_SPARE", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA_SPARE As UShort = CUShort(fTXVGA_SPARE.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA_SPARE", lTXVGA_SPARE))

        'Get TX_PPF_I
        Dim fTX_PPF_I As Reflection.FieldInfo = meType.GetField("pvt_TX_PPF_I", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PPF_I As UShort = CUShort(fTX_PPF_I.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PPF_I", lTX_PPF_I))

        'Get TX_PPF_Q
        Dim fTX_PPF_Q As Reflection.FieldInfo = meType.GetField("pvt_TX_PPF_Q", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PPF_Q As UShort = CUShort(fTX_PPF_Q.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PPF_Q", lTX_PPF_Q))

        ' Example: TXVGA_SPARE=3, TX_PPF_I=0, TX_PPF_Q=17 gives 0xC00 + 0x011 = 0xC11. TXVGA_SPARE
        ' is a separate field from TX_MXR_SPARE, even though both sit in bits 10-11 of their own
        ' registers.
        Dim lData As UInteger = CUInt(((CUInt(fTXVGA_SPARE.GetValue(Me)) And 3) << 10) + _
                                      ((CUInt(fTX_PPF_I.GetValue(Me)) And 31) << 5) + _
                                      ((CUInt(fTX_PPF_Q.GetValue(Me)) And 31) << 0) + _
                                      (0UI << 0))

        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Packs six fields: TX_DRV_CASC_BIAS in bits 0-2, TX_DRV_IN_MATCH in bits 3-4,
    ''' TX_DRV_INTER_MATCH in bits 5-6, TX_PA_OUT_MATCH in bits 7-8, TX_PA_CASC_CAP in bits 9-10 and
    ''' TX_DRV_BG_PT in bit 11.
    ''' </summary>
    Public Function write_TX_SPARE() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_SPARE_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        ' The REGISTER entry comes first here as in every write_ function, so a consumer can read
        ' the address before the six field pairs.
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TX_DRV_BG_PT
        Dim fTX_DRV_BG_PT As Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_BG_PT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_DRV_BG_PT As UShort = CUShort(fTX_DRV_BG_PT.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_DRV_BG_PT", lTX_DRV_BG_PT))

        'Get TX_DRV_CASC_BIAS
        Dim fTX_DRV_CASC_BIAS As Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_CASC_BIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_DRV_CASC_BIAS As UShort = CUShort(fTX_DRV_CASC_BIAS.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_DRV_CASC_BIAS", lTX_DRV_CASC_BIAS))

        'Get TX_DRV_INTER_MATCH
        Dim fTX_DRV_INTER_MATCH As Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_INTER_MATCH", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_DRV_INTER_MATCH As UShort = CUShort(fTX_DRV_INTER_MATCH.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_DRV_INTER_MATCH", lTX_DRV_INTER_MATCH))

        'Get TX_DRV_IN_MATCH
        Dim fTX_DRV_IN_MATCH As Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_IN_MATCH", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_DRV_IN_MATCH As UShort = CUShort(fTX_DRV_IN_MATCH.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_DRV_IN_MATCH", lTX_DRV_IN_MATCH))

        'Get TX_PA_CASC_CAP
        Dim fTX_PA_CASC_CAP As Reflection.FieldInfo = meType.GetField("pvt_TX_PA_CASC_CAP", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PA_CASC_CAP As UShort = CUShort(fTX_PA_CASC_CAP.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PA_CASC_CAP", lTX_PA_CASC_CAP))

        'Get TX_PA_OUT_MATCH
        Dim fTX_PA_OUT_MATCH As Reflection.FieldInfo = meType.GetField("pvt_TX_PA_OUT_MATCH", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTX_PA_OUT_MATCH As UShort = CUShort(fTX_PA_OUT_MATCH.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TX_PA_OUT_MATCH", lTX_PA_OUT_MATCH))

        ' The terms are not listed in bit order, but addition doesn't depend on order. Example:
        ' TX_DRV_BG_PT=1, TX_DRV_CASC_BIAS=5, TX_DRV_INTER_MATCH=1, TX_DRV_IN_MATCH=2,
        ' TX_PA_CASC_CAP=0, TX_PA_OUT_MATCH=3 gives 0x800 + 0x005 + 0x020 + 0x010 + 0x000 + 0x180
        ' = 0x9B5.
        Dim lData As UInteger = CUInt(((CUInt(fTX_DRV_BG_PT.GetValue(Me)) And 1) << 11) + _
                                      ((CUInt(fTX_DRV_CASC_BIAS.GetValue(Me)) And 7) << 0) + _
                                      ((CUInt(fTX_DRV_INTER_MATCH.GetValue(Me)) And 3) << 5) + _
                                      ((CUInt(fTX_DRV_IN_MATCH.GetValue(Me)) And 3) << 3) + _
                                      ((CUInt(fTX_PA_CASC_CAP.GetValue(Me)) And 3) << 9) + _
                                      ((CUInt(fTX_PA_OUT_MATCH.GetValue(Me)) And 3) << 7) + _
                                      (0UI << 0))

        ' The six-field word still fits in bits 0-11. The largest value it can take is 0xFFF, as
        ' with the other registers in this file.
        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Layout: TXVGA_SW_0P25 in bit 0, TXVGA_SW_3P5 in bit 1, TXVGA1_AUX in bit 2, TXVGA2_AUX in
    ''' bit 3, TXVGA1_CTRL in bits 4-7 and TXVGA2_CTRL in bits 8-11.
    ''' </summary>
    Public Function write_TX_VGA_SET() As List(Of KeyValuePair(Of String, UShort))
        Dim listRegister As New List(Of KeyValuePair(Of String, UShort))

        'get reg address
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_TX_VGA_SET_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("REGISTER", lAddr))

        'Get TXVGA1_AUX
        Dim fTXVGA1_AUX As Reflection.FieldInfo = meType.GetField("pvt_TXVGA1_AUX", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA1_AUX As UShort = CUShort(fTXVGA1_AUX.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA1_AUX", lTXVGA1_AUX))

        'Get TXVGA1_CTRL
        Dim fTXVGA1_CTRL As Reflection.FieldInfo = meType.GetField("pvt_TXVGA1_CTRL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA1_CTRL As UShort = CUShort(fTXVGA1_CTRL.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA1_CTRL", lTXVGA1_CTRL))

        'Get TXVGA2_AUX
        Dim fTXVGA2_AUX As Reflection.FieldInfo = meType.GetField("pvt_TXVGA2_AUX", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA2_AUX As UShort = CUShort(fTXVGA2_AUX.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA2_AUX", lTXVGA2_AUX))

        'Get TXVGA2_CTRL
        Dim fTXVGA2_CTRL As Reflection.FieldInfo = meType.GetField("pvt_TXVGA2_CTRL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA2_CTRL As UShort = CUShort(fTXVGA2_CTRL.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA2_CTRL", lTXVGA2_CTRL))

        'Get TXVGA_SW_0P25
        Dim fTXVGA_SW_0P25 As Reflection.FieldInfo = meType.GetField("pvt_TXVGA_SW_0P25", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA_SW_0P25 As UShort = CUShort(fTXVGA_SW_0P25.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA_SW_0P25", lTXVGA_SW_0P25))

        'Get TXVGA_SW_3P5
        Dim fTXVGA_SW_3P5 As Reflection.FieldInfo = meType.GetField("pvt_TXVGA_SW_3P5", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim lTXVGA_SW_3P5 As UShort = CUShort(fTXVGA_SW_3P5.GetValue(Me))
        listRegister.Add(New KeyValuePair(Of String, UShort)("TXVGA_SW_3P5", lTXVGA_SW_3P5))

        ' Example: TXVGA_SW_0P25=1, TXVGA_SW_3P5=0, TXVGA1_AUX=1, TXVGA2_AUX=0, TXVGA1_CTRL=3,
        ' TXVGA2_CTRL=12 gives 0x001 + 0x004 + 0x030 + 0xC00 = 0xC35. Each one-bit switch keeps
        ' only bit 0 of its field.
        Dim lData As UInteger = CUInt(((CUInt(fTXVGA1_AUX.GetValue(Me)) And 1) << 2) + _
                                      ((CUInt(fTXVGA1_CTRL.GetValue(Me)) And 15) << 4) + _
                                      ((CUInt(fTXVGA2_AUX.GetValue(Me)) And 1) << 3) + _
                                      ((CUInt(fTXVGA2_CTRL.GetValue(Me)) And 15) << 8) + _
                                      ((CUInt(fTXVGA_SW_0P25.GetValue(Me)) And 1) << 0) + _
                                      ((CUInt(fTXVGA_SW_3P5.GetValue(Me)) And 1) << 1) + _
                                      (0UI << 0))

        ' The four single-bit switches and two 4-bit controls all go out together in one write. No
        ' field in this register can be changed on the device without resending the others.
        Me.writeRegister(lAddr, lData)

        Return listRegister

    End Function

    ''' <summary>
    ''' Reads the ADC_CLK_CTRL word and stores ADC_CLK_LOW from bits 0-3, ADC_CLK_HIGH from bits 4-7
    ''' and BASE_CLK_CTRL from bits 8-11. It returns nothing, and the results are visible only
    ''' through those fields.
    ''' </summary>
    Public Sub read_ADC_CLK_CTRL()

        ' As in the write functions, the address comes from a property found by name. A missing
        ' property or a value over 255 throws before the register is read.
        Dim lAddr As Byte = CByte(Me.meType.GetProperty("REG_ADC_CLK_CTRL_ADDR", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(Me))

        ' The three fields are looked up before the read, but a failed lookup only shows when
        ' SetValue is called on Nothing. At that point the register has already been read and any
        ' earlier fields already set.
        Dim fADC_CLK_HIGH As Reflection.FieldInfo = meType.GetField("pvt_ADC_CLK_HIGH", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim fADC_CLK_LOW As Reflection.FieldInfo = meType.GetField("pvt_ADC_CLK_LOW", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
        Dim fBASE_CLK_CTRL As Reflection.FieldInfo = meType.GetField("pvt_BASE_CLK_CTRL", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)

        ' Whatever readRegister returns is masked below. Bits above 11 are dropped, and no range
        ' check is applied.
        Dim lData As UInteger = Me.readRegister(lAddr, True)

        ' Example: a word of 0x3A5 sets ADC_CLK_HIGH=10, ADC_CLK_LOW=5 and BASE_CLK_CTRL=3. Each
        ' value is at most 15, so CUShort never overflows here. SetValue needs a field of type
        ' UShort, and any other field type makes it throw ArgumentException.
        fADC_CLK_HIGH.SetValue(Me, (CUShort((lData And &HF0UI) >> 4)))
        fADC_CLK_LOW.SetValue(Me, (CUShort((lData And &HFUI) >> 0)))
        ' Writing the fields directly through FieldInfo goes around any property setter of the
        ' class. None of that setter code runs for the values read here.
        fBASE_CLK_CTRL.SetValue(Me, (CUShort((lData And &HF00UI) >> 8)))

    End Sub

#End Region

End Class
