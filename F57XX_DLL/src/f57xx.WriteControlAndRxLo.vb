Option Strict On
Option Explicit On
Option Infer On

Imports System.ComponentModel
Imports System.Reflection


Partial Public Class f57xx : Implements INotifyPropertyChanged

#Region "SPI packing functions"
    '#####SPI Packing######
    '#####################
    Public Function write_CTRL_CFG() As List(Of KeyValuePair(Of String, UInt16))
        ' Reads the CTRL_CFG fields, packs them into one 12-bit word and writes it. Returns
        ' REGISTER first, then each field in the order it was read.
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        ' The address comes from the REG_CTRL_CFG_ADDR property by name. If that property is
        ' missing, GetValue is called on Nothing and throws NullReferenceException. An address
        ' above 255 throws OverflowException at CByte. Either failure happens before anything is
        ' sent.
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_CTRL_CFG_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        ' The address goes into the list first, widened from Byte to UInt16. A caller can
        ' therefore read entry 0 as the register and the entries after it as fields, or find it
        ' under the key "REGISTER".
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' Fields are found by name string, with non-public members included. Renaming pvt_BIAS_EN
        ' without changing this string still compiles, but GetField then returns Nothing and the
        ' GetValue below throws NullReferenceException.
        Dim BIAS_EN_Field = meType.GetField("pvt_BIAS_EN",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            ' A value below 0 or above 65535 throws OverflowException here, so a
                            ' bad field stops the method before the device is written.
                            Dim BIAS_EN As UInt16 = CUShort(BIAS_EN_Field.GetValue(Me))
        ' The list holds each value as read, before masking. The written word keeps only the
        ' field's width, so a BIAS_EN of 2 is listed as 2 but written as 0. The same holds for
        ' every field in this region.
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("BIAS_EN", BIAS_EN))

        ' Fields are read in alphabetical order of their names, not in bit order. The returned
        ' list runs BIAS_EN, LO_EN, PTADJ and so on, while the packed word places each field by
        ' the layout given above the packing line.
        Dim LO_EN_Field = meType.GetField("pvt_LO_EN",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            ' Only this first read feeds the list. The packing step calls GetValue
                            ' again on each FieldInfo, so the written word comes from a second
                            ' read of the same field.
                            Dim LO_EN As UInt16 = CUShort(LO_EN_Field.GetValue(Me))
        ' The result is a List of pairs rather than a dictionary, so finding an entry by key means
        ' scanning it. Each key in this method is a distinct literal, so each appears once per
        ' call.
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("LO_EN", LO_EN))

        ' PTADJ is three bits wide at bits 3-5. Values 0 to 7 pass through unchanged, while 9 is
        ' listed as 9 but contributes only 1 << 3 = 8 to the word.
        Dim PTADJ_Field = meType.GetField("pvt_PTADJ",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            ' CUShort on the boxed Object converts at run time even under Option
                            ' Strict On, because the conversion is explicit. Any boxed numeric
                            ' type whose value is in range converts, not only UInt16.
                            Dim PTADJ As UInt16 = CUShort(PTADJ_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("PTADJ", PTADJ))

        ' PTAT_STATE is a single bit at position 2, so a value of 1 alone gives &H4.
        Dim PTAT_STATE_Field = meType.GetField("pvt_PTAT_STATE",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim PTAT_STATE As UInt16 = CUShort(PTAT_STATE_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("PTAT_STATE", PTAT_STATE))

        ' RSV_CFG is two bits at 6-7. A value of 4 is listed as 4 but contributes nothing to the
        ' word, since 4 And &H3 is 0.
        Dim RSV_CFG_Field = meType.GetField("pvt_RSV_CFG",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RSV_CFG As UInt16 = CUShort(RSV_CFG_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RSV_CFG", RSV_CFG))

        Dim RX_EN_Field = meType.GetField("pvt_RX_EN",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RX_EN As UInt16 = CUShort(RX_EN_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RX_EN", RX_EN))

        ' SCAN_MODE occupies bit 11, the top bit of the word, so setting it alone gives &H800.
        Dim SCAN_MODE_Field = meType.GetField("pvt_SCAN_MODE",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim SCAN_MODE As UInt16 = CUShort(SCAN_MODE_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("SCAN_MODE", SCAN_MODE))

        ' TX_EN sits at bit 10, directly above RX_EN at 9, so TX_EN=1 and RX_EN=1 together give
        ' &H600.
        Dim TX_EN_Field = meType.GetField("pvt_TX_EN",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim TX_EN As UInt16 = CUShort(TX_EN_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("TX_EN", TX_EN))

        ' VBG_SEL is read last but packs into bit 1, just above BIAS_EN. The order of reads has no
        ' effect on the word because each field is shifted to its own position.
        Dim VBG_SEL_Field = meType.GetField("pvt_VBG_SEL",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim VBG_SEL As UInt16 = CUShort(VBG_SEL_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("VBG_SEL", VBG_SEL))

        ' Bit layout from bit 0 up: BIAS_EN 0, VBG_SEL 1, PTAT_STATE 2, PTADJ 3-5, RSV_CFG 6-7,
        ' LO_EN 8, RX_EN 9, TX_EN 10, SCAN_MODE 11. The masked fields never overlap, so + acts
        ' like Or and the word never goes past 12 bits. The trailing + &H0 sets no bits. Example:
        ' BIAS_EN=1, PTADJ=5, TX_EN=1, rest 0 gives 1 + 40 + 1024 = &H429.
        Dim tmp As UInt32 = CUInt(((CUInt(BIAS_EN_Field.GetValue(Me)) And &H1) << 0) + ((CUInt(LO_EN_Field.GetValue(Me)) And &H1) << 8) + ((CUInt(PTADJ_Field.GetValue(Me)) And &H7) << 3) + ((CUInt(PTAT_STATE_Field.GetValue(Me)) And &H1) << 2) + ((CUInt(RSV_CFG_Field.GetValue(Me)) And &H3) << 6) + ((CUInt(RX_EN_Field.GetValue(Me)) And &H1) << 9) + ((CUInt(SCAN_MODE_Field.GetValue(Me)) And &H1) << 11) + ((CUInt(TX_EN_Field.GetValue(Me)) And &H1) << 10) + ((CUInt(VBG_SEL_Field.GetValue(Me)) And &H1) << 1) + &H0)
        ' The write happens only after every field has been read and listed. If writeRegister
        ' throws, the caller gets no list.
        writeRegister(CUInt(REGISTER), tmp)
        ' The returned list holds the values as read, not what reached the device. To see the bits
        ' actually written, apply the layout masks to each entry.
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for OTP_CTRL: REGISTER entry first, then seven fields, then one write.
    ''' </summary>
    Public Function write_OTP_CTRL() As List(Of KeyValuePair(Of String, UInt16))
        ' Each write_ method builds a new list, so repeated calls share no list state and the
        ' caller holds the only reference to the result.
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        ' GetProperty includes NonPublic, so the address may come from a private property. Its
        ' getter runs on every call, so a changed address takes effect at the next write.
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_OTP_CTRL_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' OTP_ADDRESS packs as four bits at 6-9, so only addresses 0 to 15 keep their value in the
        ' word. An address of 17 lands in that slot as 1 while the list shows 17.
        Dim OTP_ADDRESS_Field = meType.GetField("pvt_OTP_ADDRESS",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_ADDRESS As UInt16 = CUShort(OTP_ADDRESS_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_ADDRESS", OTP_ADDRESS))

        ' OTP_CUR is two bits at 2-3. OTP_CUR=3 alone gives &HC, and a value of 4 contributes
        ' nothing.
        Dim OTP_CUR_Field = meType.GetField("pvt_OTP_CUR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_CUR As UInt16 = CUShort(OTP_CUR_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_CUR", OTP_CUR))

        Dim OTP_EN_Field = meType.GetField("pvt_OTP_EN",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_EN As UInt16 = CUShort(OTP_EN_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_EN", OTP_EN))

        ' OTP_POR is a single bit at position 4, so it alone gives &H10.
        Dim OTP_POR_Field = meType.GetField("pvt_OTP_POR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_POR As UInt16 = CUShort(OTP_POR_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_POR", OTP_POR))

        ' This OTP_PROG is one bit at position 5 of the OTP_CTRL word. write_OTP_PROG instead
        ' writes a different register, built from pvt_OTP_PROG_DATA and pvt_RSV_PROG.
        Dim OTP_PROG_Field = meType.GetField("pvt_OTP_PROG",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_PROG As UInt16 = CUShort(OTP_PROG_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_PROG", OTP_PROG))

        Dim OTP_READ_Field = meType.GetField("pvt_OTP_READ",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_READ As UInt16 = CUShort(OTP_READ_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_READ", OTP_READ))

        ' RSV_OTP_CTRL fills the top two bits, 10-11, so a value of 3 alone gives &HC00.
        Dim RSV_OTP_CTRL_Field = meType.GetField("pvt_RSV_OTP_CTRL",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RSV_OTP_CTRL As UInt16 = CUShort(RSV_OTP_CTRL_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RSV_OTP_CTRL", RSV_OTP_CTRL))

        ' Bit layout: OTP_EN 0, OTP_READ 1, OTP_CUR 2-3, OTP_POR 4, OTP_PROG 5, OTP_ADDRESS 6-9,
        ' RSV_OTP_CTRL 10-11. Example: OTP_ADDRESS=3, OTP_READ=1, OTP_EN=1 gives 192 + 2 + 1 =
        ' &HC3.
        Dim tmp As UInt32 = CUInt(((CUInt(OTP_ADDRESS_Field.GetValue(Me)) And &HF) << 6) + ((CUInt(OTP_CUR_Field.GetValue(Me)) And &H3) << 2) + ((CUInt(OTP_EN_Field.GetValue(Me)) And &H1) << 0) + ((CUInt(OTP_POR_Field.GetValue(Me)) And &H1) << 4) + ((CUInt(OTP_PROG_Field.GetValue(Me)) And &H1) << 5) + ((CUInt(OTP_READ_Field.GetValue(Me)) And &H1) << 1) + ((CUInt(RSV_OTP_CTRL_Field.GetValue(Me)) And &H3) << 10) + &H0)
        ' One writeRegister call carries OTP_ADDRESS together with the OTP_EN and OTP_READ bits.
        ' This method never sends those fields in separate writes.
        writeRegister(CUInt(REGISTER), tmp)
        Return tmp_list
    End Function
    ''' <summary>
    ''' The channel number, in decimal, picks both the address property
    ''' REG_OTP_DATA_DATA_&lt;n&gt;_ADDR and the field pvt_DATA_OTP_&lt;n&gt;. A channel with no
    ''' such members throws NullReferenceException. channel is passed ByRef but is never assigned
    ''' here.
    ''' </summary>
    Public Function write_OTP_DATA_DATA(ByRef channel As Byte) As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        ' The channel is interpolated with no padding, so channel 2 looks up
        ' REG_OTP_DATA_DATA_2_ADDR and channel 10 looks up REG_OTP_DATA_DATA_10_ADDR. No range
        ' check runs before the lookup.
        Dim REGISTER As Byte = CByte(meType.GetProperty($"REG_OTP_DATA_DATA_{channel}_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' The address property and the field are looked up separately. A channel that has an
        ' address but no matching field fails here, after the address is resolved but still before
        ' any write.
        Dim DATA_OTP_Field = meType.GetField($"pvt_DATA_OTP_{channel}",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            ' A stored value above 65535 throws here. Values from &H1000 to &HFFFF
                            ' pass this conversion and are only cut to 12 bits when packed.
                            Dim DATA_OTP As UInt16 = CUShort(DATA_OTP_Field.GetValue(Me))
        ' The key keeps the channel suffix, as in DATA_OTP_2, so lists from different channels
        ' stay distinguishable.
        tmp_list.Add(New KeyValuePair(Of String, UInt16)($"DATA_OTP_{channel}", DATA_OTP))

        ' The data takes the whole 12-bit word, and higher bits are dropped. For example, &H1234
        ' is written as &H234.
        Dim tmp As UInt32 = CUInt(((CUInt(DATA_OTP_Field.GetValue(Me)) And &HFFF) << 0) + &H0)
        ' Each call writes exactly one channel's register, so writing several channels takes one
        ' call per channel.
        writeRegister(CUInt(REGISTER), tmp)
        ' The list from this method has exactly two entries, REGISTER and the channel-suffixed
        ' data key.
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for OTP_PROG, with two fields filling the 12-bit word.
    ''' </summary>
    Public Function write_OTP_PROG() As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        ' A missing REG_OTP_PROG_ADDR property stops the method here, before either field is read.
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_OTP_PROG_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' OTP_PROG_DATA has eight bits at 0-7, so &H1A5 is listed as &H1A5 but written as &HA5 in
        ' the low byte.
        Dim OTP_PROG_DATA_Field = meType.GetField("pvt_OTP_PROG_DATA",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim OTP_PROG_DATA As UInt16 = CUShort(OTP_PROG_DATA_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("OTP_PROG_DATA", OTP_PROG_DATA))

        ' RSV_PROG is four bits at 8-11. A value of 16 contributes nothing, because 16 And &HF is
        ' 0.
        Dim RSV_PROG_Field = meType.GetField("pvt_RSV_PROG",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RSV_PROG As UInt16 = CUShort(RSV_PROG_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RSV_PROG", RSV_PROG))

        ' OTP_PROG_DATA fills bits 0-7 and RSV_PROG fills bits 8-11. Example: data &HA5 with
        ' RSV_PROG 3 gives &H3A5.
        Dim tmp As UInt32 = CUInt(((CUInt(OTP_PROG_DATA_Field.GetValue(Me)) And &HFF) << 0) + ((CUInt(RSV_PROG_Field.GetValue(Me)) And &HF) << 8) + &H0)
        ' As in the other write_ methods, no write is attempted if any lookup or conversion above
        ' has thrown.
        writeRegister(CUInt(REGISTER), tmp)
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for PCM_CTRL, with four fields filling all 12 bits.
    ''' </summary>
    Public Function write_PCM_CTRL() As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_PCM_CTRL_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' PCM_CH_SEL is two bits at 1-2, so it takes values 0 to 3. CH_SEL=3 alone gives &H6.
        Dim PCM_CH_SEL_Field = meType.GetField("pvt_PCM_CH_SEL",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim PCM_CH_SEL As UInt16 = CUShort(PCM_CH_SEL_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("PCM_CH_SEL", PCM_CH_SEL))

        ' PCM_CLK_DIV is four bits at 3-6. A value of 15 alone gives &H78, while 16 contributes
        ' nothing.
        Dim PCM_CLK_DIV_Field = meType.GetField("pvt_PCM_CLK_DIV",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim PCM_CLK_DIV As UInt16 = CUShort(PCM_CLK_DIV_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("PCM_CLK_DIV", PCM_CLK_DIV))

        ' PCM_START is bit 0, so it alone gives &H1. It shares the word with the other three
        ' fields, so it is written in the same call as the channel and divider settings.
        Dim PCM_START_Field = meType.GetField("pvt_PCM_START",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim PCM_START As UInt16 = CUShort(PCM_START_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("PCM_START", PCM_START))

        ' RSV_PCM_CTRL uses the five-bit mask &H1F at bits 7-11, so a value of 31 alone gives
        ' &HF80.
        Dim RSV_PCM_CTRL_Field = meType.GetField("pvt_RSV_PCM_CTRL",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RSV_PCM_CTRL As UInt16 = CUShort(RSV_PCM_CTRL_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RSV_PCM_CTRL", RSV_PCM_CTRL))

        ' Bit layout: PCM_START 0, PCM_CH_SEL 1-2, PCM_CLK_DIV 3-6, RSV_PCM_CTRL 7-11. Example:
        ' START=1, CH_SEL=2, CLK_DIV=4 gives 1 + 4 + 32 = &H25.
        Dim tmp As UInt32 = CUInt(((CUInt(PCM_CH_SEL_Field.GetValue(Me)) And &H3) << 1) + ((CUInt(PCM_CLK_DIV_Field.GetValue(Me)) And &HF) << 3) + ((CUInt(PCM_START_Field.GetValue(Me)) And &H1) << 0) + ((CUInt(RSV_PCM_CTRL_Field.GetValue(Me)) And &H1F) << 7) + &H0)
        ' With all four fields at their maximum the word is 1 + 6 + &H78 + &HF80 = &HFFF. The
        ' fields cover bits 0-11 with no gaps or overlaps.
        writeRegister(CUInt(REGISTER), tmp)
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for RXLO_BIAS, with four 3-bit fields.
    ''' </summary>
    Public Function write_RXLO_BIAS() As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_RXLO_BIAS_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' RXLO_BIAS_2X sits at bits 3-5, so a value of 5 alone gives 40 = &H28.
        Dim RXLO_BIAS_2X_Field = meType.GetField("pvt_RXLO_BIAS_2X",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_BIAS_2X As UInt16 = CUShort(RXLO_BIAS_2X_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_BIAS_2X", RXLO_BIAS_2X))

        Dim RXLO_BIAS_4X_Field = meType.GetField("pvt_RXLO_BIAS_4X",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_BIAS_4X As UInt16 = CUShort(RXLO_BIAS_4X_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_BIAS_4X", RXLO_BIAS_4X))

        ' RXLO_BIAS_BUF sits at the top, bits 9-11, even though it is read before
        ' RXLO_BIAS_BUF_10G, which sits below it at 6-8.
        Dim RXLO_BIAS_BUF_Field = meType.GetField("pvt_RXLO_BIAS_BUF",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_BIAS_BUF As UInt16 = CUShort(RXLO_BIAS_BUF_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_BIAS_BUF", RXLO_BIAS_BUF))

        ' RXLO_BIAS_BUF_10G=7 alone gives 7 << 6 = 448 = &H1C0.
        Dim RXLO_BIAS_BUF_10G_Field = meType.GetField("pvt_RXLO_BIAS_BUF_10G",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_BIAS_BUF_10G As UInt16 = CUShort(RXLO_BIAS_BUF_10G_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_BIAS_BUF_10G", RXLO_BIAS_BUF_10G))

        ' Bit layout: RXLO_BIAS_4X 0-2, RXLO_BIAS_2X 3-5, RXLO_BIAS_BUF_10G 6-8, RXLO_BIAS_BUF
        ' 9-11. Each is a 3-bit code from 0 to 7. Example: 4X=7, BUF=1 gives 7 + 512 = &H207.
        Dim tmp As UInt32 = CUInt(((CUInt(RXLO_BIAS_2X_Field.GetValue(Me)) And &H7) << 3) + ((CUInt(RXLO_BIAS_4X_Field.GetValue(Me)) And &H7) << 0) + ((CUInt(RXLO_BIAS_BUF_Field.GetValue(Me)) And &H7) << 9) + ((CUInt(RXLO_BIAS_BUF_10G_Field.GetValue(Me)) And &H7) << 6) + &H0)
        ' All four codes at 7 give 7 + 56 + 448 + 3584 = 4095 = &HFFF, the largest word this
        ' register can receive.
        writeRegister(CUInt(REGISTER), tmp)
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for RXLO_CTRL, with six fields filling all 12 bits.
    ''' </summary>
    Public Function write_RXLO_CTRL() As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_RXLO_CTRL_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' RSV_RX_LO_CTRL is read first but packs into the top bit, 11, so it alone gives &H800.
        Dim RSV_RX_LO_CTRL_Field = meType.GetField("pvt_RSV_RX_LO_CTRL",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RSV_RX_LO_CTRL As UInt16 = CUShort(RSV_RX_LO_CTRL_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_LO_CTRL", RSV_RX_LO_CTRL))

        ' RXLO_BG_PT is a single bit at position 1, so it alone gives &H2.
        Dim RXLO_BG_PT_Field = meType.GetField("pvt_RXLO_BG_PT",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_BG_PT As UInt16 = CUShort(RXLO_BG_PT_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_BG_PT", RXLO_BG_PT))

        Dim RXLO_BUF_CT_Field = meType.GetField("pvt_RXLO_BUF_CT",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_BUF_CT As UInt16 = CUShort(RXLO_BUF_CT_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_BUF_CT", RXLO_BUF_CT))

        ' RXLO_CT_2X sits at bits 5-7, so a value of 4 alone gives 128 = &H80.
        Dim RXLO_CT_2X_Field = meType.GetField("pvt_RXLO_CT_2X",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_CT_2X As UInt16 = CUShort(RXLO_CT_2X_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_CT_2X", RXLO_CT_2X))

        Dim RXLO_CT_4X_Field = meType.GetField("pvt_RXLO_CT_4X",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_CT_4X As UInt16 = CUShort(RXLO_CT_4X_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_CT_4X", RXLO_CT_4X))

        ' RXLO_SEL is read last but packs into bit 0.
        Dim RXLO_SEL_Field = meType.GetField("pvt_RXLO_SEL",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXLO_SEL As UInt16 = CUShort(RXLO_SEL_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXLO_SEL", RXLO_SEL))

        ' Bit layout: RXLO_SEL 0, RXLO_BG_PT 1, RXLO_CT_4X 2-4, RXLO_CT_2X 5-7, RXLO_BUF_CT 8-10,
        ' RSV_RX_LO_CTRL 11. Example: SEL=1, CT_4X=3, BUF_CT=2 gives 1 + 12 + 512 = &H20D.
        Dim tmp As UInt32 = CUInt(((CUInt(RSV_RX_LO_CTRL_Field.GetValue(Me)) And &H1) << 11) + ((CUInt(RXLO_BG_PT_Field.GetValue(Me)) And &H1) << 1) + ((CUInt(RXLO_BUF_CT_Field.GetValue(Me)) And &H7) << 8) + ((CUInt(RXLO_CT_2X_Field.GetValue(Me)) And &H7) << 5) + ((CUInt(RXLO_CT_4X_Field.GetValue(Me)) And &H7) << 2) + ((CUInt(RXLO_SEL_Field.GetValue(Me)) And &H1) << 0) + &H0)
        ' All fields at their maximum give 1 + 2 + 28 + 224 + 1792 + 2048 = 4095 = &HFFF. The six
        ' fields tile bits 0-11 exactly.
        writeRegister(CUInt(REGISTER), tmp)
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for RXLO_SPARE, with a single field.
    ''' </summary>
    Public Function write_RXLO_SPARE() As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_RXLO_SPARE_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' The single field is listed under its own name, so the returned list has two entries:
        ' REGISTER and RSV_RX_LO_SPARE.
        Dim RSV_RX_LO_SPARE_Field = meType.GetField("pvt_RSV_RX_LO_SPARE",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RSV_RX_LO_SPARE As UInt16 = CUShort(RSV_RX_LO_SPARE_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RSV_RX_LO_SPARE", RSV_RX_LO_SPARE))

        ' The spare field takes all 12 bits. A value above &HFFF loses its upper bits in the word
        ' but not in the list.
        Dim tmp As UInt32 = CUInt(((CUInt(RSV_RX_LO_SPARE_Field.GetValue(Me)) And &HFFF) << 0) + &H0)
        ' With one field and no shift, the word equals the stored value whenever that value is at
        ' most &HFFF. For example, 1234 is written as 1234 (&H4D2).
        writeRegister(CUInt(REGISTER), tmp)
        Return tmp_list
    End Function
    ''' <summary>
    ''' Same pattern for RX_BIAS1, with four 3-bit fields.
    ''' </summary>
    Public Function write_RX_BIAS1() As List(Of KeyValuePair(Of String, UInt16))
        Dim tmp_list = New List(Of KeyValuePair(Of String, UInt16))
        Dim REGISTER As Byte = CByte(meType.GetProperty("REG_RX_BIAS1_ADDR",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance).GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("REGISTER", REGISTER))
        ' RXVGA0_BIAS is read first but packs into the top bits, 9-11. The list order follows the
        ' field names, not the bit positions.
        Dim RXVGA0_BIAS_Field = meType.GetField("pvt_RXVGA0_BIAS",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXVGA0_BIAS As UInt16 = CUShort(RXVGA0_BIAS_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXVGA0_BIAS", RXVGA0_BIAS))

        Dim RXVGA_BIAS_Field = meType.GetField("pvt_RXVGA_BIAS",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RXVGA_BIAS As UInt16 = CUShort(RXVGA_BIAS_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RXVGA_BIAS", RXVGA_BIAS))

        ' RX_LNA1_BIAS sits at bits 0-2, so a value of 9 is listed as 9 but written as 1.
        Dim RX_LNA1_BIAS_Field = meType.GetField("pvt_RX_LNA1_BIAS",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RX_LNA1_BIAS As UInt16 = CUShort(RX_LNA1_BIAS_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RX_LNA1_BIAS", RX_LNA1_BIAS))

        ' RX_SW_BIAS sits at bits 3-5, so a value of 3 alone gives 24 = &H18.
        Dim RX_SW_BIAS_Field = meType.GetField("pvt_RX_SW_BIAS",
                            BindingFlags.Public Or
                            BindingFlags.NonPublic Or
                            BindingFlags.Instance)
                            Dim RX_SW_BIAS As UInt16 = CUShort(RX_SW_BIAS_Field.GetValue(Me))
        tmp_list.Add(New KeyValuePair(Of String, UInt16)("RX_SW_BIAS", RX_SW_BIAS))

        ' Bit layout: RX_LNA1_BIAS 0-2, RX_SW_BIAS 3-5, RXVGA_BIAS 6-8, RXVGA0_BIAS 9-11. Example:
        ' LNA1=2, VGA0=4 gives 2 + 2048 = &H802.
        Dim tmp As UInt32 = CUInt(((CUInt(RXVGA0_BIAS_Field.GetValue(Me)) And &H7) << 9) + ((CUInt(RXVGA_BIAS_Field.GetValue(Me)) And &H7) << 6) + ((CUInt(RX_LNA1_BIAS_Field.GetValue(Me)) And &H7) << 0) + ((CUInt(RX_SW_BIAS_Field.GetValue(Me)) And &H7) << 3) + &H0)
        ' The four 3-bit fields together fill bits 0-11, so all of them at 7 give &HFFF and the
        ' word never exceeds 12 bits.
        writeRegister(CUInt(REGISTER), tmp)
        ' The list is returned only after writeRegister has returned. A caller that receives it
        ' knows the write call completed without throwing.
        Return tmp_list
    End Function
#End Region


End Class
