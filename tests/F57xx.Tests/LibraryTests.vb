''' <summary>
''' Tests the f57xx driver library on its own. Each test opens a driver with OpenDut on a board
''' keyed by its own serial string, so no test sees another's registers. Reopening the same string
''' gives a second driver on the same registers, which the first and last tests use to check what
''' actually reached the board. Registers hold 12 bits, so a read that no chip answers comes back as
''' 0xFFF.
''' </summary>
Public Class LibraryTests
    <Fact>
    Public Sub FieldPropertyGoesToTheChip()
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB1")
        dut.TX_PPF_Q = 5
        Assert.Equal(5US, dut.TX_PPF_Q)
        ' A second driver on the same board reads what the first one wrote.
        Assert.Equal(5US, OpenDut("LIB1").TX_PPF_Q)
    End Sub

    <Fact>
    Public Sub WriteRegisterAndReadRegisterOverSeveralRegisters()
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB2")
        dut.writeRegister(32, New UInt32() {&HABC, &H123, &H456})
        Assert.Equal(New UInt32() {&HABC, &H123, &H456}, dut.readRegister(32, 3))
        ' A block write fills consecutive addresses: 0xABC, 0x123 and 0x456 land in 32, 33 and 34,
        ' so a single read at 33 returns 0x123.
        Assert.Equal(&H123UI, dut.readRegister(33))
    End Sub

    <Fact>
    Public Sub ReadbackEveryWriteThrowsWhereNoChipAnswers()
        ' The second argument places the board's chip at address 2, so switching to address 3
        ' below leaves no chip to answer.
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB3", "2")
        dut.READBACK_EVERY_WRITE = True
        dut.EnableSpiDelay = False
        dut.writeRegister(40, New UInt32() {&H5A5})
        Assert.Equal(&H5A5UI, dut.readRegister(40))
        dut.chipAddress = 3
        ' No chip drives MISO at address 3: every bit reads back high.
        Assert.Equal(&HFFFUI, dut.readRegister(40))
        ' With readback on, writing 1 to register 40 (0x28) reads back 0xFFF, so the write throws.
        Dim ex As Exception = Assert.Throws(Of Exception)(Sub() dut.writeRegister(40, New UInt32() {1}))
        Assert.Contains("Readback error on register address 0x28", ex.Message)
        ' Every register of a write is checked, not only the first: the ADC data in register 6
        ' keeps its reading.
        dut.chipAddress = 2
        ex = Assert.Throws(Of Exception)(Sub() dut.writeRegister(5, New UInt32() {1, 2}))
        ' Register 5 takes 1 and register 6 takes 2, yet register 6 reads 0x600, so only the
        ' second check fails; the message prints values as three hex digits.
        Assert.Contains("Readback error on register address 0x06.  Wrote 0x002 Read 0x600.", ex.Message)
    End Sub

    <Fact>
    Public Sub AutoDetectChipAddressFindsOnlyTheChip()
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB4", "5")
        dut.chipAddress = 0
        Assert.Equal(New Byte() {5}, dut.autoDetectChipAddress().ToArray())
        ' Detection reports the one answering address, 5, and leaves chipAddress at the 0 it
        ' started with.
        Assert.Equal(0, dut.chipAddress)
    End Sub

    <Theory>
    <InlineData("00B", F57XX_DEVICE.F5728ZJ)>
    <InlineData("20C", F57XX_DEVICE.F5728ZK)>
    <InlineData("123", F57XX_DEVICE.UNKNOWN)>
    Public Sub AutoDetectDeviceReadsTheIdRegister(chipId As String, expected As F57XX_DEVICE)
        ' Each ID string gets a board name of its own, and the third argument is the ID that
        ' autoDetectDevice reads back.
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB5" + chipId, "0", chipId)
        Assert.Equal(expected, dut.autoDetectDevice())
    End Sub

    <Fact>
    Public Sub LutEntriesAreWrittenAndReadBack()
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB6")
        dut.writeLutStaticVGA(45, 9, 6, 1, 0, 1, 1, 0)
        dut.writeLutStaticRxFE(45, 1, 11, 5, 3, 0)
        Dim vga As LutEntryVga = dut.readLocalLut_VgaStruct(45, 0)
        ' The first six values after the index in writeLutStaticVGA come back in this field order.
        Assert.Equal({9, 6, 1, 0, 1, 1}, {vga.vga2CtrlValue, vga.vga1CtrlValue, vga.vga2AuxValue, vga.vga1AuxValue, vga.vgaSw3p5Value, vga.vgaSw0p5Value})
        Dim fe As LutEntryRxFe = dut.readLocalLut_RxFeStruct(45, 0)
        Assert.Equal({1, 11, 5, 3}, {fe.lna1CtrlValue, fe.lna2CtrlValue, fe.vga2BiasValue, fe.vga1BiasValue})
    End Sub

    <Fact>
    Public Sub WholeLutWriteIsVerifiedEntryByEntry()
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB7")
        Dim fe As New Dictionary(Of UInt32, LutEntryFe)
        Dim vga As New Dictionary(Of UInt32, LutEntryVga)
        For i As UInt32 = 0 To 127
            ' For entry 100 this gives lna2 = 100 Mod 16 = 4 and vga2Ctrl = (100 \ 3) Mod 16 = 33
            ' Mod 16 = 1, the values checked below; the FE field rfVga_lna2_CtrlValue reads back
            ' as lna2CtrlValue.
            fe(i) = New LutEntryFe With {.lna1CtrlValue = CByte(i And 1), .rfVga_lna2_CtrlValue = CByte(i Mod 16), .vga2BiasValue = CByte(i Mod 8), .vga1BiasValue = CByte((i \ 8) Mod 16)}
            vga(i) = New LutEntryVga With {.vga2CtrlValue = CByte((i \ 3) Mod 16), .vga1CtrlValue = CByte(i Mod 16), .vgaSw3p5Value = CByte((i >> 1) And 1)}
        Next
        dut.READBACK_EVERY_WRITE = True
        ' READBACK_EVERY_WRITE makes this 128-entry write throw on the first register that reads
        ' back differently.
        dut.writeLutStatic(fe, vga, 0)
        Assert.Equal(CByte((100 \ 3) Mod 16), dut.readLocalLut_VgaStruct(100, 0).vga2CtrlValue)
        Assert.Equal(CByte(100 Mod 16), dut.readLocalLut_RxFeStruct(100, 0).lna2CtrlValue)
    End Sub

    <Fact>
    Public Sub ClosedBoardNeitherWritesNorReads()
        Dim dut As F57XX_DLL.f57xx = OpenDut("LIB8")
        dut.writeRegister(50, New UInt32() {&H321})
        dut.close()
        dut.writeRegister(50, New UInt32() {&H7})
        ' After close the second write is dropped and the read gives one zero per requested
        ' register; reopening LIB8 shows that 0x321 was kept.
        Assert.Equal(New UInt32() {0, 0}, dut.readRegister(50, 2))
        Assert.Equal(&H321UI, OpenDut("LIB8").readRegister(50))
    End Sub
End Class
