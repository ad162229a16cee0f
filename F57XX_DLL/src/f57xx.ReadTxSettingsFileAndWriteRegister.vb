' Mirrors the transmitter's 12-bit SPI registers in private fields and moves those values between
' the chip, the fields and XML settings files. Each read_* method fetches one register through the
' single-word readRegister overload, slices it into bit fields with mask-and-shift, and stores
' each slice by reflection into a pvt_ field. loadSettingsFile and saveSettingsFile copy named
' values between those fields and an XML file without touching the chip. writeRegister packs one
' or more 12-bit words behind a two-byte header into a single SPI transfer, can read the words
' back and retry, and raises RegisterWritten and RegisterRead only after the block is accepted.
' IoInterface, chipAddress, chipSelect and READBACK_EVERY_WRITE are shared state that every write
' depends on.
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class f57xx
    Implements INotifyPropertyChanged

#Region "Read All Registers"
    ''' <summary>
    ''' Splits the TXLO_BIAS register: bits 11:9 go to pvt_TXLO_BIAS_BUF, 8:6 to
    ''' pvt_TXLO_BIAS_BUF_10G, 5:3 to pvt_TXLO_BIAS_2X and 2:0 to pvt_TXLO_BIAS_4X, so the four
    ''' masks cover bits 11:0 with no overlap. For a read of &amp;HABC the fields become 5, 2, 7 and
    ''' 4. Like every read_* method here, it only updates the host fields and never writes anything
    ''' back to the chip.
    ''' </summary>
    Public Sub read_TXLO_BIAS()
        ' The register address comes from the REG_TXLO_BIAS_ADDR property, found by reflection on
        ' meType and narrowed to Byte. If no property has that name, GetProperty returns Nothing
        ' and the GetValue call throws, so the name string must match the property exactly.
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TXLO_BIAS_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        ' Field handles are looked up by name string with both public and non-public instance
        ' binding, so the pvt_ fields can stay private. A misspelt or renamed field is not caught
        ' at compile time: GetField returns Nothing and the later SetValue call throws.
        Dim field_TXLO_BIAS_2X As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_BIAS_2X",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_BIAS_4X As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_BIAS_4X",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_BIAS_BUF As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_BIAS_BUF",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_BIAS_BUF_10G As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_BIAS_BUF_10G",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        ' One read with the default RaiseReadEvent of True feeds all four fields, so they all come
        ' from the same snapshot of the register.
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        ' Each slice is masked first and then shifted down to bit 0; the widest result here, 7,
        ' fits UInt16 easily. SetValue writes the field itself, so any logic in a matching
        ' property setter, such as change notification, does not run on this path.
        field_TXLO_BIAS_2X.SetValue(Me, CType((reg_dat And &H38) >> 3, UInt16))
        field_TXLO_BIAS_4X.SetValue(Me, CType((reg_dat And &H7) >> 0, UInt16))
        field_TXLO_BIAS_BUF.SetValue(Me, CType((reg_dat And &HE00) >> 9, UInt16))
        field_TXLO_BIAS_BUF_10G.SetValue(Me, CType((reg_dat And &H1C0) >> 6, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TXLO_CTRL into six fields: bit 11 to pvt_RSV_TX_LO_CTRL, 10:8 to pvt_TXLO_CT_BUF, 7:5
    ''' to pvt_TXLO_CT_2X, 4:2 to pvt_TXLO_CT_4X, bit 1 to pvt_TXLO_BG_PT and bit 0 to pvt_TXLO_SEL.
    ''' A read of &amp;H5A7 gives 0, 5, 5, 1, 1 and 1. The single-bit fields only ever hold 0 or 1.
    ''' </summary>
    Public Sub read_TXLO_CTRL()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TXLO_CTRL_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_RSV_TX_LO_CTRL As System.Reflection.FieldInfo = meType.GetField("pvt_RSV_TX_LO_CTRL",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_BG_PT As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_BG_PT",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_CT_2X As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_CT_2X",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_CT_4X As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_CT_4X",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_CT_BUF As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_CT_BUF",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXLO_SEL As System.Reflection.FieldInfo = meType.GetField("pvt_TXLO_SEL",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_RSV_TX_LO_CTRL.SetValue(Me, CType((reg_dat And &H800) >> 11, UInt16))
        field_TXLO_BG_PT.SetValue(Me, CType((reg_dat And &H2) >> 1, UInt16))
        field_TXLO_CT_2X.SetValue(Me, CType((reg_dat And &HE0) >> 5, UInt16))
        field_TXLO_CT_4X.SetValue(Me, CType((reg_dat And &H1C) >> 2, UInt16))
        field_TXLO_CT_BUF.SetValue(Me, CType((reg_dat And &H700) >> 8, UInt16))
        field_TXLO_SEL.SetValue(Me, CType((reg_dat And &H1) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Copies the whole low 12 bits of TXLO_SPARE into pvt_RSV_TXLO_SPARE as one value in 0..4095.
    ''' Bits above 11 of the read word are dropped, so &amp;H1ABC would be stored as &amp;HABC.
    ''' </summary>
    Public Sub read_TXLO_SPARE()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TXLO_SPARE_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_RSV_TXLO_SPARE As System.Reflection.FieldInfo = meType.GetField("pvt_RSV_TXLO_SPARE",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_RSV_TXLO_SPARE.SetValue(Me, CType((reg_dat And &HFFF) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_BIAS1: bits 11:10 go to pvt_TX_PA_BIAS_R, 9:7 to pvt_TX_RFVGA_BIAS, 6:4 to
    ''' pvt_TX_SW_BIAS, bit 3 to pvt_TX_RFVGA_RDAMP and 2:0 to pvt_TX_CH_BIAS. For &amp;HC5D these
    ''' are 3, 0, 5, 1 and 5. The assignments below are not in bit order, so check the mask rather
    ''' than the line position when editing.
    ''' </summary>
    Public Sub read_TX_BIAS1()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_BIAS1_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TX_CH_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_CH_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PA_BIAS_R As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PA_BIAS_R",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_RFVGA_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_RFVGA_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_RFVGA_RDAMP As System.Reflection.FieldInfo = meType.GetField("pvt_TX_RFVGA_RDAMP",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_SW_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_SW_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TX_CH_BIAS.SetValue(Me, CType((reg_dat And &H7) >> 0, UInt16))
        field_TX_PA_BIAS_R.SetValue(Me, CType((reg_dat And &HC00) >> 10, UInt16))
        field_TX_RFVGA_BIAS.SetValue(Me, CType((reg_dat And &H380) >> 7, UInt16))
        field_TX_RFVGA_RDAMP.SetValue(Me, CType((reg_dat And &H8) >> 3, UInt16))
        field_TX_SW_BIAS.SetValue(Me, CType((reg_dat And &H70) >> 4, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_BIAS2: bit 11 goes to pvt_TX_PA_BG_PT, 10:8 to pvt_TX_PA_CASC_BIAS, 7:4 to
    ''' pvt_TX_DRV_BIAS and 3:0 to pvt_TX_PA_BIAS. A read of &amp;H93E gives 1, 1, 3 and 14.
    ''' </summary>
    Public Sub read_TX_BIAS2()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_BIAS2_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TX_DRV_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PA_BG_PT As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PA_BG_PT",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PA_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PA_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PA_CASC_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PA_CASC_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TX_DRV_BIAS.SetValue(Me, CType((reg_dat And &HF0) >> 4, UInt16))
        field_TX_PA_BG_PT.SetValue(Me, CType((reg_dat And &H800) >> 11, UInt16))
        field_TX_PA_BIAS.SetValue(Me, CType((reg_dat And &HF) >> 0, UInt16))
        field_TX_PA_CASC_BIAS.SetValue(Me, CType((reg_dat And &H700) >> 8, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_FE_SET: bit 11 goes to pvt_RSV_TX_FE_SET, 10:7 to pvt_TX_RFVGA_CTRL, 6:4 to
    ''' pvt_TXVGA2_BIAS and 3:0 to pvt_TXVGA1_BIAS. The 4-bit RFVGA field straddles a nibble
    ''' boundary: &amp;H4F2 gives 0, 9, 7 and 2.
    ''' </summary>
    Public Sub read_TX_FE_SET()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_FE_SET_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_RSV_TX_FE_SET As System.Reflection.FieldInfo = meType.GetField("pvt_RSV_TX_FE_SET",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA1_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA1_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA2_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA2_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_RFVGA_CTRL As System.Reflection.FieldInfo = meType.GetField("pvt_TX_RFVGA_CTRL",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_RSV_TX_FE_SET.SetValue(Me, CType((reg_dat And &H800) >> 11, UInt16))
        field_TXVGA1_BIAS.SetValue(Me, CType((reg_dat And &HF) >> 0, UInt16))
        field_TXVGA2_BIAS.SetValue(Me, CType((reg_dat And &H70) >> 4, UInt16))
        field_TX_RFVGA_CTRL.SetValue(Me, CType((reg_dat And &H780) >> 7, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_LO_ICAL into a 3-bit pvt_TXVGA_BIAS in bits 11:9 and a 9-bit pvt_TX_MXR_DIFF_IBIAS
    ''' in bits 8:0, which ranges over 0..511. A read of &amp;H7FF gives 3 and 511.
    ''' </summary>
    Public Sub read_TX_LO_ICAL()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_LO_ICAL_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TXVGA_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_MXR_DIFF_IBIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_DIFF_IBIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TXVGA_BIAS.SetValue(Me, CType((reg_dat And &HE00) >> 9, UInt16))
        field_TX_MXR_DIFF_IBIAS.SetValue(Me, CType((reg_dat And &H1FF) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Uses the same 3-bit and 9-bit split as read_TX_LO_ICAL, here for pvt_TX_MXR_BIAS and
    ''' pvt_TX_MXR_DIFF_QBIAS. A read of &amp;H200 gives 1 and 0.
    ''' </summary>
    Public Sub read_TX_LO_QCAL()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_LO_QCAL_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TX_MXR_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_MXR_DIFF_QBIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_DIFF_QBIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TX_MXR_BIAS.SetValue(Me, CType((reg_dat And &HE00) >> 9, UInt16))
        field_TX_MXR_DIFF_QBIAS.SetValue(Me, CType((reg_dat And &H1FF) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_LO_VCM: bits 11:9 go to pvt_TX_LODRV_BIAS, bit 8 to pvt_TX_LO_VCM_CMN, 7:4 to
    ''' pvt_TX_LO_VCM_I and 3:0 to pvt_TX_LO_VCM_Q. A read of &amp;H3A5 gives 1, 1, 10 and 5.
    ''' </summary>
    Public Sub read_TX_LO_VCM()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_LO_VCM_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TX_LODRV_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_LODRV_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_LO_VCM_CMN As System.Reflection.FieldInfo = meType.GetField("pvt_TX_LO_VCM_CMN",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_LO_VCM_I As System.Reflection.FieldInfo = meType.GetField("pvt_TX_LO_VCM_I",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_LO_VCM_Q As System.Reflection.FieldInfo = meType.GetField("pvt_TX_LO_VCM_Q",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TX_LODRV_BIAS.SetValue(Me, CType((reg_dat And &HE00) >> 9, UInt16))
        field_TX_LO_VCM_CMN.SetValue(Me, CType((reg_dat And &H100) >> 8, UInt16))
        field_TX_LO_VCM_I.SetValue(Me, CType((reg_dat And &HF0) >> 4, UInt16))
        field_TX_LO_VCM_Q.SetValue(Me, CType((reg_dat And &HF) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_MXR_CAL into a 2-bit pvt_TX_MXR_SPARE in bits 11:10 and two 5-bit fields,
    ''' pvt_TX_MXR_TAIL_IBIAS in 9:5 and pvt_TX_MXR_TAIL_QBIAS in 4:0, each ranging over 0..31. A
    ''' read of &amp;H83F gives 2, 1 and 31.
    ''' </summary>
    Public Sub read_TX_MXR_CAL()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_MXR_CAL_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TX_MXR_SPARE As System.Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_SPARE",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_MXR_TAIL_IBIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_TAIL_IBIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_MXR_TAIL_QBIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_MXR_TAIL_QBIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TX_MXR_SPARE.SetValue(Me, CType((reg_dat And &HC00) >> 10, UInt16))
        field_TX_MXR_TAIL_IBIAS.SetValue(Me, CType((reg_dat And &H3E0) >> 5, UInt16))
        field_TX_MXR_TAIL_QBIAS.SetValue(Me, CType((reg_dat And &H1F) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Uses the same 2/5/5 split as read_TX_MXR_CAL, for pvt_TXVGA_SPARE, pvt_TX_PPF_I and
    ''' pvt_TX_PPF_Q. A read of &amp;H421 gives 1, 1 and 1.
    ''' </summary>
    Public Sub read_TX_PPF()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_PPF_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TXVGA_SPARE As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA_SPARE",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PPF_I As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PPF_I",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PPF_Q As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PPF_Q",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TXVGA_SPARE.SetValue(Me, CType((reg_dat And &HC00) >> 10, UInt16))
        field_TX_PPF_I.SetValue(Me, CType((reg_dat And &H3E0) >> 5, UInt16))
        field_TX_PPF_Q.SetValue(Me, CType((reg_dat And &H1F) >> 0, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_SPARE into six fields: bit 11 goes to pvt_TX_DRV_BG_PT, 10:9 to
    ''' pvt_TX_PA_CASC_CAP, 8:7 to pvt_TX_PA_OUT_MATCH, 6:5 to pvt_TX_DRV_INTER_MATCH, 4:3 to
    ''' pvt_TX_DRV_IN_MATCH and 2:0 to pvt_TX_DRV_CASC_BIAS. With every bit set, &amp;HFFF gives 1,
    ''' 3, 3, 3, 3 and 7, which is the maximum of each field.
    ''' </summary>
    Public Sub read_TX_SPARE()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_SPARE_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TX_DRV_BG_PT As System.Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_BG_PT",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_DRV_CASC_BIAS As System.Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_CASC_BIAS",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_DRV_INTER_MATCH As System.Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_INTER_MATCH",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_DRV_IN_MATCH As System.Reflection.FieldInfo = meType.GetField("pvt_TX_DRV_IN_MATCH",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PA_CASC_CAP As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PA_CASC_CAP",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TX_PA_OUT_MATCH As System.Reflection.FieldInfo = meType.GetField("pvt_TX_PA_OUT_MATCH",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TX_DRV_BG_PT.SetValue(Me, CType((reg_dat And &H800) >> 11, UInt16))
        field_TX_DRV_CASC_BIAS.SetValue(Me, CType((reg_dat And &H7) >> 0, UInt16))
        field_TX_DRV_INTER_MATCH.SetValue(Me, CType((reg_dat And &H60) >> 5, UInt16))
        field_TX_DRV_IN_MATCH.SetValue(Me, CType((reg_dat And &H18) >> 3, UInt16))
        field_TX_PA_CASC_CAP.SetValue(Me, CType((reg_dat And &H600) >> 9, UInt16))
        field_TX_PA_OUT_MATCH.SetValue(Me, CType((reg_dat And &H180) >> 7, UInt16))
    End Sub
    ''' <summary>
    ''' Splits TX_VGA_SET: bits 11:8 go to pvt_TXVGA2_CTRL, 7:4 to pvt_TXVGA1_CTRL, bit 3 to
    ''' pvt_TXVGA2_AUX, bit 2 to pvt_TXVGA1_AUX, bit 1 to pvt_TXVGA_SW_3P5 and bit 0 to
    ''' pvt_TXVGA_SW_0P25. A read of &amp;H6C9 gives 6, 12, 1, 0, 0 and 1.
    ''' </summary>
    Public Sub read_TX_VGA_SET()
        Dim loc_regAddress As Byte = CType(meType.GetProperty("REG_TX_VGA_SET_ADDR",
                                                            Reflection.BindingFlags.NonPublic Or
                                                            Reflection.BindingFlags.Public Or
                                                            Reflection.BindingFlags.Instance).GetValue(Me), Byte)
        Dim field_TXVGA1_AUX As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA1_AUX",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA1_CTRL As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA1_CTRL",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA2_AUX As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA2_AUX",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA2_CTRL As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA2_CTRL",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA_SW_0P25 As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA_SW_0P25",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim field_TXVGA_SW_3P5 As System.Reflection.FieldInfo = meType.GetField("pvt_TXVGA_SW_3P5",
                                                                    System.Reflection.BindingFlags.NonPublic Or
                                                                    System.Reflection.BindingFlags.Public Or
                                                                    System.Reflection.BindingFlags.Instance)
        Dim reg_dat As UInt32 = readRegister(loc_regAddress)
        field_TXVGA1_AUX.SetValue(Me, CType((reg_dat And &H4) >> 2, UInt16))
        field_TXVGA1_CTRL.SetValue(Me, CType((reg_dat And &HF0) >> 4, UInt16))
        field_TXVGA2_AUX.SetValue(Me, CType((reg_dat And &H8) >> 3, UInt16))
        field_TXVGA2_CTRL.SetValue(Me, CType((reg_dat And &HF00) >> 8, UInt16))
        field_TXVGA_SW_0P25.SetValue(Me, CType((reg_dat And &H1) >> 0, UInt16))
        field_TXVGA_SW_3P5.SetValue(Me, CType((reg_dat And &H2) >> 1, UInt16))
    End Sub
#End Region

#Region "XML File support"
    ''' <summary>
    ''' Opens a user-specified XML file that contains F57XX register values and updates the class
    ''' member fields to reflect the values.  This method only modifies the member fields, it does not read/write the
    ''' register values to the device.  Use the read_* and write_* methods for interacting with the device.
    ''' </summary>
    ''' <param name="fileName"></param>
    Public Sub loadSettingsFile(ByVal fileName As String)
        ' Any exception from loading, parsing or storing a value ends the whole import at the
        ' Catch below. Elements applied before the failure keep their new values, so a file with
        ' one bad entry can leave the fields partly updated.
        Try
            Dim doc As New Xml.XmlDocument
            ' Clearing XmlResolver stops the loader from fetching external DTDs or entities that
            ' the file refers to.
            doc.XmlResolver = Nothing
            doc.Load(fileName)

            ' GetElementsByTagName searches the whole document, not only the root, and matches the
            ' tag name case-sensitively.
            Dim topLevelElements = doc.GetElementsByTagName("UP_DOWN_CONNVERTER_SETTINGS")
            If topLevelElements.Count = 0 Then
                ' No Root node found
                MessageBox.Show("No root element With the name 'UP_DOWN_CONNVERTER_SETTINGS'. ", "File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Returning here leaves every field unchanged.
                Return
            End If

            ' When the root name occurs more than once, each occurrence is processed in document
            ' order. A tag that appears twice is applied twice, so the later value wins.
            For Each thing As Xml.XmlNode In topLevelElements
                For Each child As System.Xml.XmlNode In thing
                    ' The tag name is uppercased and trimmed before the lookup, so an element
                    ' written as <tx_pa_bias> is checked as TX_PA_BIAS.
                    Dim loc_member As String = child.Name.ToUpper.Trim

                    If classVariableExists(loc_member) Then
                        ' UInt16.Parse accepts surrounding whitespace, so " 5 " becomes 5. It
                        ' throws on text that is empty, non-numeric, negative or above 65535, and
                        ' that jumps to the Catch. The value is not checked against the bit width
                        ' of the target field here.
                        Dim newValue = UInt16.Parse(child.InnerText)
                        setClassVariableValue(loc_member, newValue)
                    Else
                        ' An unknown tag only produces an information box, and the loop then
                        ' carries on with the next element. Each unrecognised tag therefore
                        ' produces its own message.
                        MessageBox.Show("The XML Tag """ & child.Name & """ is not recognized." & vbCrLf & "This tag will be ignored.", "XML File element error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Next
            Next
        Catch ex As Exception
            ' The message shows the file name and the exception text. The method then returns
            ' normally, so callers get no exception or result that signals the failure.
            MessageBox.Show("Error in parsing the xml file" & vbCrLf & fileName & vbCrLf & ex.Message, "Error loading XML file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves an XML file that contains the current values of the F57XX register model.  The XML file is
    ''' delimited by register name and value.  Use the load command to re-read the values in this file
    ''' </summary>
    ''' <param name="fileName"></param>
    Public Sub saveSettingsFile(ByVal fileName As String)
        ' Any failure while creating or writing the file is reported in a message box and
        ' swallowed, so the caller cannot tell from the call whether the file was saved.
        Try
            Dim settings As New Xml.XmlWriterSettings
            ' Indentation puts each setting on its own line so the file is easy to edit by hand.
            ' Loading ignores the whitespace this adds between elements.
            settings.Indent = True
            ' XmlWriter.Create replaces any existing file with that name. The Using block disposes
            ' the writer, which closes the file even when an exception leaves the block early,
            ' though a partly written file may remain.
            Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(fileName, settings)
                writer.WriteStartDocument()
                ' The root name is the same string that loadSettingsFile searches for, so the two
                ' must stay identical for a saved file to load again.
                writer.WriteStartElement("UP_DOWN_CONNVERTER_SETTINGS")

                ' Elements are written in the order of settingsFileFields. A name with no matching
                ' class variable is skipped without any message.
                For Each class_member In settingsFileFields
                    If classVariableExists(class_member) Then
                        ' The value is written as text through ToString. For example, a stored 12
                        ' becomes <NAME>12</NAME>, which UInt16.Parse in the loader reads back.
                        Dim setting_value = getClassVariableValue(class_member)
                        writer.WriteElementString(class_member, setting_value.ToString)
                    End If
                Next

                ' Closing the root element and then the document completes the XML before the
                ' Using block disposes the writer.
                writer.WriteEndElement()
                writer.WriteEndDocument()
            End Using
        Catch ex As Exception
            MessageBox.Show("Error in creating the xml file" & vbCrLf & fileName & vbCrLf & ex.Message, "Error creating XML file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region 'XML File Support

#Region "writeRegister"
    ''' <summary>
    ''' Writes value to specified SPI serial address of the F57XX.  Also raises the event
    ''' RegisterWritten.  Use the function getRegisterMap to determine how many SPI bytes are needed for a register
    ''' in X1_25 format, this function will write the LSBs to the next registers in sequence
    ''' </summary>
    ''' <param name="registerAddress">SPI serial register address within chip</param>
    ''' <param name="value">SPI data value to be written to chip</param>
    ''' <remarks>Reading and Writing to SPI bus generates the RegisterRead and RegisterWritten events.  
    ''' RegisterRead event fires after successful readback of written data.  
    ''' RegisterReadError event fires when readback data does not equal written data</remarks>
    Public Sub writeRegister(ByVal registerAddress As UInt32, ByVal value As UInt32)
        ' Wraps the single value in a one-element array, so it goes through the same packing,
        ' readback and event logic as a block write.
        Dim loc_values() As UInt32 = {value}
        writeRegister(registerAddress, loc_values)
    End Sub


    ''' <summary>
    ''' Writes values array to F57XX registers starting at specified SPI serial address of the F57XX.  
    ''' Also raises the event RegisterWritten.  Use the function getRegisterMap to determine how many
    ''' SPI bytes are needed for a register in X1_25 format, this function will write the LSBs to
    ''' the next registers in sequence.  For example if a register accepts 12 bits (1.5 bytes),
    ''' you would have to send 2 values (MSB first) to write the entire register.
    ''' </summary>
    ''' <param name="registerAddress">Starting SPI serial register address within chip</param>
    ''' <param name="values">Array of SPI data value to be written to chip in ascending register order
    ''' starting at registerAddress</param>
    ''' <remarks>Reading and Writing to SPI bus generates the RegisterRead and RegisterWritten events.  
    ''' RegisterRead event fires after successful readback of written data.  
    ''' RegisterReadError event fires when readback data does not equal written data</remarks>
    Public Sub writeRegister(ByVal registerAddress As UInt32, ByVal values() As UInt32)
        ' With no open interface the call returns at once: nothing is sent, no exception is thrown
        ' and no event is raised.
        If IoInterface.IsOpen = False Then
            Return ' disallow ops until an FTDI device is linked 
        End If

        ' Collects one (address, value) pair per word, with addresses rising by one from
        ' registerAddress, so the events at the end can report every register the block touched.
        Dim loc_registerModel As New List(Of KeyValuePair(Of UInt32, UInt32))

        '  First loop to build the register map structure.
        Dim loc_dataLen As Integer = CInt(Math.Ceiling((16 + 12 * values.Length) / 8)) - 1


        ' loc_dataLen is the upper bound, so the buffer holds Ceiling((16 + 12 * n) / 8) bytes: a
        ' 16-bit header plus 12 bits per word. One word needs 4 bytes, two need 5 and three need
        ' 7. An odd word count leaves the low nibble of the last byte zero.
        Dim loc_dataArray(loc_dataLen) As Byte

        ' The first header byte carries the low four bits of chipAddress in bits 5:2, with bit 1
        ' set; chipAddress 5 gives &H16. Any bits of chipAddress above bit 3 are dropped.
        loc_dataArray(0) = 0 Or ((chipAddress And &HF) << 2) Or &H2
        ' Only the low eight bits of registerAddress are sent. The address of each following word
        ' is implied by its position in the payload.
        loc_dataArray(1) = (registerAddress And &HFF)
        ' The payload starts right after the two header bytes.
        Dim loc_arrayPosition As Integer = 2


        '  Package the register MSB and LSB into a 2 or 3 byte value depending on the LSB
        '  of the register and place it in the output array.
        For loop_address As Integer = 1 To values.Length
            loc_registerModel.Add(New KeyValuePair(Of UInt32, UInt32)(CType(registerAddress + loop_address - 1, UInt32), values(loop_address - 1)))


            ' Two 12-bit words share three bytes. An odd-numbered word puts its bits 11:4 in the
            ' current byte and its bits 3:0 in the high nibble of the next byte. It then advances
            ' only one byte, so the following even word can fill that byte's low nibble. For the
            ' values &HABC and &H123, the first word leaves the bytes AB C0.
            If (loop_address And &H1) = 1 Then 'loop_address is odd
                loc_dataArray(loc_arrayPosition) = (values(loop_address - 1) And &HFF0) >> 4
                loc_dataArray(loc_arrayPosition + 1) = (values(loop_address - 1) And &HF) << 4
                loc_arrayPosition += 1
            Else ' loop_address is even
                ' The even word ORs its bits 11:8 into the low nibble left free by the previous
                ' odd word and places its bits 7:0 in the following byte. It then advances two
                ' bytes so the next pair starts fresh. Continuing the example, the payload becomes
                ' AB C1 23. Bits above 11 of any value never reach the bus.
                loc_dataArray(loc_arrayPosition) = loc_dataArray(loc_arrayPosition) Or (values(loop_address - 1) And &HF00) >> 8
                loc_dataArray(loc_arrayPosition + 1) = values(loop_address - 1) And &HFF
                loc_arrayPosition += 2
            End If
        Next

        ' The test compares the two backing fields, while the assignment goes through the
        ' ClockFrequencyMHz property, so whatever its setter does runs before any bytes are sent.
        If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            ' something happened on the last register write to change the write clock speed
            ' most likely a user enabled/disabled SPI doubler or changed the write multiple
            ' set the clock speed back to the readback clock speed.
            ClockFrequencyMHz = pvt_writeClockFrequencyMHz
        End If
        '  write data buffer to SPI bus
        Dim loc_loopCount As Integer = 0
        Dim loc_foundAnError As Boolean = False ' used to determine if data readback was good
        Dim loc_writtenData As UInt32 = 0, loc_readAddress As UInt32 = 0, loc_readData As UInt32 = 0
        Dim loc_readDataForTransmit() As UInt32
        Dim loc_numWordsRead As Integer
        ' Counts write attempts. It starts at 1 and grows by one only after a failed attempt, so
        ' the loop allows at most five writes of the same buffer.
        loc_loopCount = 1
        Do
            loc_foundAnError = False ' reset the error flag
            ' The whole packet, header included, is resent on every attempt, not just the word
            ' that failed.
            IoInterface.WriteSpiBytes(loc_dataArray, loc_dataArray.Length, chipSelect, True, 17)

            ' With readback switched off, all verification is skipped and control goes straight to
            ' the event section after one write.
            If READBACK_EVERY_WRITE = False Then GoTo no_readback_after_write

            ' The optional pause gives the chip time before the readback. CInt rounds a fractional
            ' SpiDelayMs to a whole number of milliseconds.
            If EnableSpiDelay = True Then
                System.Threading.Thread.Sleep(CInt(SpiDelayMs))
            End If
            ' All the words are read back in one call, passing False so this verification read
            ' does not raise RegisterRead. The loop below expects one entry per written word, in
            ' address order.
            loc_readDataForTransmit = readRegister(registerAddress, values.Length, False)
            loc_numWordsRead = values.Length

            For loop_readBackAddresses As Integer = 1 To loc_numWordsRead
                '  Read back data to verify value was written correctly    

                '  Temporary placeholder for data to be written.  In the case
                '  of x1.25 registers, you have to be careful not to overwrite
                '  adjacent fields in registers as they may have different access
                '  types in adjacent registers.
                loc_writtenData = values((loop_readBackAddresses - 1))

                loc_readAddress = CType(registerAddress + loop_readBackAddresses - 1, UInt32)
                loc_readData = loc_readDataForTransmit(loop_readBackAddresses - 1)

                ' A mismatch is not taken as final at once. After the optional delay, the same
                ' address is read again on its own, and only a second mismatch marks the attempt
                ' as failed.
                If loc_writtenData <> loc_readData Then
                    If EnableSpiDelay = True Then
                        System.Threading.Thread.Sleep(CInt(SpiDelayMs))
                    End If


                    Dim loc_readData2() As UInt32 = readRegister(loc_readAddress, 1, False)
                    ' The second read is compared with the written value. If it still differs, the
                    ' For loop stops at the first bad word, so later words are not checked on this
                    ' attempt.
                    If values(loop_readBackAddresses - 1) <> loc_readData2(0) Then
                        loc_foundAnError = True
                        Exit For
                    Else
                        ' When the second read matches, the first result is treated as a bad read
                        ' rather than a bad write. RegisterReadError reports that address, and
                        ' checking moves on to the next word without a rewrite.
                        loc_foundAnError = False
                        ' if readback error, read the register again and see if there is 
                        ' still an error or if the first readback was in error
                        RaiseEvent RegisterReadError(Me, registerAddress + loop_readBackAddresses - 1)
                    End If
                End If
            Next


            ' A failed attempt increments the counter and repeats the write, while a clean pass
            ' leaves the loop by jumping to the event section. For example, failures on attempts 1
            ' to 5 take the counter to 6, which ends the loop.
            If loc_foundAnError = True Then
                loc_loopCount += 1

            Else
                GoTo no_readback_after_write
            End If
        Loop While loc_loopCount <= 5

        ' This block is reached only after the fifth failed attempt, because every clean pass and
        ' every write without readback jumps past it.
        If READBACK_EVERY_WRITE Then
            If (loc_loopCount > 0) AndAlso (loc_foundAnError = True) Then

                    ' Throw custom error status message
                    RaiseEvent RegisterWriteError(Me, loc_readAddress)
                    ' RegisterWriteError fires just before this throw. Because the throw skips the
                    ' label below, no RegisterWritten or RegisterRead event is raised for any word
                    ' of the failed block. The message gives the failing address and the written
                    ' value, together with the value from the bulk readback rather than from the
                    ' second single read.
                    Throw New Exception(String.Format("F57xx.vb:  Readback error on register address 0x{0:X2}.  Wrote 0x{1:X3} Read 0x{2:X3}.", loc_readAddress, loc_writtenData, loc_readData))
            End If
        End If

' Both a verified write and a write with readback disabled arrive here.
no_readback_after_write:

        ' Events are raised in ascending address order, one per word. RegisterRead is given the
        ' written value, which the readback has already matched on either the first or the second
        ' read.
        For Each reg In loc_registerModel
            RaiseEvent RegisterWritten(Me, reg.Key, reg.Value)
            If READBACK_EVERY_WRITE Then
                RaiseEvent RegisterRead(Me, reg.Key, reg.Value)
            End If
        Next

    End Sub

#End Region 'Read and Write Registers

#Region "readRegister"
    ''' <summary>
    ''' Reads value from specified SPI serial address of the F57XX.  Y1_25 register format passed to user.
    ''' Use the function getRegisterMap to determine how many SPI bytes are needed for a register
    ''' in Y1_25 format
    ''' </summary>
    ''' <param name="registerAddress">SPI serial register address within chip</param>
    ''' <param name="RaiseReadEvent">Trigger the RegisterRead event after the register value is updated (Default= True)</param>
    ''' <returns>SPI data values read from chip</returns>
    ''' <remarks>Reading and Writing to SPI bus generates the RegisterRead and RegisterWritten events.  
    ''' RegisterRead event fires after successful readback of written data.  
    ''' RegisterReadError event fires when readback data does not equal written data</remarks>
    Public Function readRegister(ByVal registerAddress As UInt32, Optional ByRef RaiseReadEvent As Boolean = True) As UInt32
        ' Delegates to the multi-word overload with a count of one and returns its only element.
        ' The RaiseReadEvent flag is passed through as given, and the read_* methods rely on its
        ' default of True.
        Return readRegister(registerAddress, 1, RaiseReadEvent)(0)
    End Function

#End Region 'Read and Write Registers

End Class
