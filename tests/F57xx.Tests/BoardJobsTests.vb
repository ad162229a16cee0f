''' <summary>
''' The board jobs of Form1 from the program's start, on the board stand-in: the board scan and
''' open, the idle auto-close, the choice of board, chip address, SPI clocks and device type, and
''' the Detect and Search buttons. Each test names boards of its own (the stand-in keeps one chip
''' per serial for the whole run), and reads what reached a chip from the stand-in itself.
''' </summary>
Public Class BoardJobsTests
    Private Const NO_BOARD As String = "Please connect USB interface board."
    Private Const BOARD_CONNECTED As String = "USB interface board connected."
    ' CTRL_CFG, register 0: TX_EN is bit 10 (f57xx.ReadControl.vb read_CTRL_CFG).
    Private Const REG_CTRL_CFG As Integer = 0
    Private Const TX_EN_BIT As Integer = 10

    ''' <summary>The stand-in's board with this serial: its registers and its chip's address.</summary>
    Private Shared Function StandInBoard(serial As String) As Object
        Dim boards As IDictionary = DirectCast(GetType(FtdiMpsseSpi).GetField("boards", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), IDictionary)
        Return boards(serial)
    End Function

    ''' <summary>What the chip on the board holds in one register (0 for a board never opened).</summary>
    Private Shared Function ChipRegister(serial As String, address As Integer) As Integer
        Dim board As Object = StandInBoard(serial)
        If board Is Nothing Then Return 0
        Return DirectCast(board.GetType().GetField("Registers").GetValue(board), Integer())(address)
    End Function

    Private Shared Function ChipTxEn(serial As String) As Boolean
        Return ((ChipRegister(serial, REG_CTRL_CFG) >> TX_EN_BIT) And 1) = 1
    End Function

    ''' <summary>Takes the chip off the board: no SPI address answers any more.</summary>
    Private Shared Sub RemoveChip(serial As String)
        Dim board As Object = StandInBoard(serial)
        board.GetType().GetField("ChipAddress").SetValue(board, -1)
    End Sub

    ''' <summary>The SPI clock the board's channel A was last set to.</summary>
    Private Shared Function SpiClockMHz(form As F57xx.Form1) As Double
        Dim io As Object = GetType(F57XX_DLL.f57xx).GetField("IoInterface", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Dut(form))
        Return CDbl(GetType(FtdiMpsseSpi).GetField("clockFrequencyMHz", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(io))
    End Function

    ''' <summary>A private member of Form1: a field, or a WithEvents one, which VB makes a property.</summary>
    Private Shared Function FormField(form As F57xx.Form1, name As String) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim field As FieldInfo = GetType(F57xx.Form1).GetField(name, flags)
        If field IsNot Nothing Then Return field.GetValue(form)
        Return GetType(F57xx.Form1).GetProperty(name, flags).GetValue(form)
    End Function

    ''' <summary>Sets the check box to the given state, which writes it to the chip if it changed.</summary>
    Private Shared Sub SetTxEn(form As F57xx.Form1, value As Boolean)
        NoMessageBox(Sub()
                         form.chkTxEn.Checked = value
                         Pump()
                     End Sub)
    End Sub

    ''' <summary>
    ''' Runs action, which must show no message box: one that shows up anyway is answered, so the
    ''' run does not hang on it, and the test fails with its text.
    ''' </summary>
    Private Shared Sub NoMessageBox(action As Action)
        Dim boxes As List(Of String) = AnswerMessageBoxes(action)
        Assert.True(boxes.Count = 0, "Unexpected message box: " & String.Join(vbLf & "---" & vbLf, boxes))
    End Sub

    ' Board scan and open.
    <Fact>
    Public Sub ABoardPluggedInAfterTheStartIsFoundAndOpenedAndItsRemovalAsksForOne()
        Dim form As F57xx.Form1 = StartForm(Nothing)
        Try
            Dim scan As Timer = DirectCast(FormField(form, "tmrDutConnection"), Timer)
            Assert.True(scan.Enabled)
            Assert.Equal(2500, scan.Interval)
            Assert.Equal(NO_BOARD, form.toolStrLblConnectionStatus.Text)
            Assert.Equal("None", form.cbAdapterSerialNumbers.Text)
            Assert.False(Dut(form).IsOpen)
            Assert.False(form.btnAutoDetectDevice.Enabled)

            ' Plugged in: the next scan lists it and opens it, and writes reach its chip.
            Environment.SetEnvironmentVariable("F57XX_BOARDS", "BJSCAN")
            NoMessageBox(Sub() Click(form, "tmrDutConnection_Tick"))
            Assert.Equal(BOARD_CONNECTED, form.toolStrLblConnectionStatus.Text)
            Assert.Equal("BJSCAN", form.cbAdapterSerialNumbers.Text)
            Assert.True(Dut(form).IsOpen)
            Assert.True(form.btnAutoDetectDevice.Enabled)
            SetTxEn(form, False)
            SetTxEn(form, True)
            Assert.True(ChipTxEn("BJSCAN"))

            ' Removed: the next scan closes it and asks for a board again.
            Environment.SetEnvironmentVariable("F57XX_BOARDS", Nothing)
            NoMessageBox(Sub() Click(form, "tmrDutConnection_Tick"))
            Assert.Equal(NO_BOARD, form.toolStrLblConnectionStatus.Text)
            Assert.Equal("None", form.cbAdapterSerialNumbers.Text)
            Assert.False(Dut(form).IsOpen)
            Assert.False(form.btnAutoDetectDevice.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    ' Auto-close after 10 s idle.
    <Fact>
    Public Sub AnIdleBoardIsClosedAndTheNextWriteOpensItAgain()
        Dim form As F57xx.Form1 = StartForm("BJIDLE")
        Try
            Dim autoClose As Timer = DirectCast(FormField(form, "tmrAutoClose"), Timer)
            Assert.True(Dut(form).IsOpen)
            Assert.True(autoClose.Enabled)
            Assert.Equal(10000, autoClose.Interval)
            ' The same timer, run short, so the test need not sit out the 10 s.
            autoClose.Interval = 100
            NoMessageBox(Sub() Pump(400))
            Assert.False(Dut(form).IsOpen)
            Assert.False(autoClose.Enabled)

            SetTxEn(form, False)
            SetTxEn(form, True)
            Assert.True(Dut(form).IsOpen)
            Assert.True(ChipTxEn("BJIDLE"))
            Assert.True(autoClose.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    ' Write All runs longer than the idle interval; the board stays open to its last write
    ' and closes by itself once the run is over.
    <Fact>
    Public Sub WriteAllHoldsTheAutoCloseOffUntilItsLastWrite()
        Dim form As F57xx.Form1 = StartForm("BJHOLD")
        Try
            Dim autoClose As Timer = DirectCast(FormField(form, "tmrAutoClose"), Timer)
            autoClose.Interval = 100
            Click(form, "btnUpdateAll_Click")
            Assert.True(Dut(form).IsOpen)
            Assert.True(autoClose.Enabled)
            NoMessageBox(Sub() Pump(400))
            Assert.False(Dut(form).IsOpen)
        Finally
            form.Close()
        End Try
    End Sub

    ' Board choice.
    <Fact>
    Public Sub ChoosingTheSecondBoardOpensItAndWritesGoToItsChip()
        Dim form As F57xx.Form1 = StartForm("BJA1,BJB2")
        Try
            Assert.Equal({"BJA1", "BJB2"}, form.cbAdapterSerialNumbers.Items.Cast(Of String).ToArray())
            Assert.Equal("BJA1", form.cbAdapterSerialNumbers.Text)
            Assert.True(Dut(form).IsOpen)

            NoMessageBox(Sub() form.cbAdapterSerialNumbers.SelectedIndex = 1)
            Pump()
            ' The first board's handle is closed at once; the next write opens the second.
            Assert.False(Dut(form).IsOpen)
            SetTxEn(form, False)
            SetTxEn(form, True)
            Assert.True(Dut(form).IsOpen)
            Assert.True(ChipTxEn("BJB2"))
            Assert.False(ChipTxEn("BJA1"))
        Finally
            form.Close()
        End Try
    End Sub

    ' Chip address 0-7.
    <Fact>
    Public Sub TheChipAddressDecidesWhichChipTheWritesReach()
        Dim form As F57xx.Form1 = StartForm("BJADDR", chipAddress:="3")
        Try
            Assert.Equal({"0", "1", "2", "3", "4", "5", "6", "7"}, form.cbChipAddress.Items.Cast(Of String).ToArray())
            Assert.Equal("0", form.cbChipAddress.Text)
            Assert.Equal(0, Dut(form).chipAddress)
            SetTxEn(form, False)
            SetTxEn(form, True)
            ' No chip at address 0: the chip at 3 got nothing.
            Assert.False(ChipTxEn("BJADDR"))

            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() form.cbChipAddress.SelectedIndex = 3)
            Assert.Single(boxes)
            Assert.Contains("Please configure the Evaluation Board chip address jumpers to match the selected value.", boxes(0))
            Assert.Equal(3, Dut(form).chipAddress)
            SetTxEn(form, False)
            SetTxEn(form, True)
            Assert.True(ChipTxEn("BJADDR"))
        Finally
            form.Close()
        End Try
    End Sub

    ' SPI write and read clocks.
    <Fact>
    Public Sub TheWriteAndReadClocksAreSetForEachTransfer()
        Dim form As F57xx.Form1 = StartForm("BJCLK")
        Try
            Dim dutObj As F57XX_DLL.f57xx = Dut(form)
            Assert.Equal("1.0", form.cbChipWriteMHz.Text)
            Assert.Equal("1.0", form.cbChipReadMHz.Text)
            Assert.Equal(1.0, dutObj.WriteFrequencyMHz)
            Assert.Equal(1.0, dutObj.ReadFrequencyMHz)

            ' The read clock follows the write clock's choice ...
            NoMessageBox(Sub() form.cbChipWriteMHz.SelectedIndex = 5)
            Assert.Equal(5.0, dutObj.WriteFrequencyMHz)
            Assert.Equal("5.0", form.cbChipReadMHz.Text)
            Assert.Equal(5.0, dutObj.ReadFrequencyMHz)
            ' ... and can then be set on its own.
            NoMessageBox(Sub() form.cbChipReadMHz.SelectedIndex = 2)
            Assert.Equal(0.1, dutObj.ReadFrequencyMHz)
            Assert.Equal(5.0, dutObj.WriteFrequencyMHz)

            ' Each transfer sets its own clock on the board.
            SetTxEn(form, Not form.chkTxEn.Checked)
            Assert.Equal(5.0, SpiClockMHz(form))
            Dim txEn As UShort = dutObj.TX_EN
            Assert.Equal(0.1, SpiClockMHz(form))
            SetTxEn(form, Not form.chkTxEn.Checked)
            Assert.Equal(5.0, SpiClockMHz(form))

            ' A write clock past the read list's end leaves the read clock at its fastest.
            NoMessageBox(Sub() form.cbChipWriteMHz.SelectedIndex = 9)
            Assert.Equal(25.0, dutObj.WriteFrequencyMHz)
            Assert.Equal("10.0", form.cbChipReadMHz.Text)
            Assert.Equal(10.0, dutObj.ReadFrequencyMHz)

            ' A fresh open (here after choosing the board again) sets both clocks from the lists
            ' and ConfigurePort's 1 MHz on the board; the next transfers set their own again.
            ' (OpenBoard takes the read clock from the write list at the read index: the read list
            ' is the write list's first seven entries, so that is the same value.)
            NoMessageBox(Sub() form.cbChipReadMHz.SelectedIndex = 1)
            NoMessageBox(Sub() Click(form, "cbAdapterSerialNumbers_SelectedIndexChanged"))
            Assert.False(dutObj.IsOpen)
            Dim opened As Boolean
            NoMessageBox(Sub() opened = form.OpenBoard(True))
            Assert.True(opened)
            Assert.Equal(25.0, dutObj.WriteFrequencyMHz)
            Assert.Equal(0.01, dutObj.ReadFrequencyMHz)
            Assert.Equal(1.0, SpiClockMHz(form))
            SetTxEn(form, Not form.chkTxEn.Checked)
            Assert.Equal(25.0, SpiClockMHz(form))
            txEn = dutObj.TX_EN
            Assert.Equal(0.01, SpiClockMHz(form))
        Finally
            form.Close()
        End Try
    End Sub

    ' Device type, programming the defaults.
    <Fact>
    Public Sub ChoosingADeviceShowsItsInfoAndProgramsItsDefaultsAndGainTable()
        Dim form As F57xx.Form1 = StartForm("BJDEV1")
        Try
            Dim dutObj As F57XX_DLL.f57xx = Dut(form)
            Assert.Equal({"F5728ZH", "F5728H8(ZI)", "F5728H6(ZJ)", "F5728L8(ZK)", "F5728L6(ZL)"}, form.cbChipDeviceType.Items.Cast(Of String).ToArray())
            Assert.Equal(0, ChipRegister("BJDEV1", 35))

            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() form.cbChipDeviceType.SelectedIndex = 2, DialogResult.Yes, DialogResult.OK)
            Assert.Equal(2, boxes.Count)
            Assert.Contains("Do you want to program the F5728H6(ZJ) device with the recommended default values?", boxes(0))
            Assert.Contains("Programming complete.", boxes(1))

            Assert.Equal(dutObj.getDeviceInfo(F57XX_DEVICE.F5728ZJ), form.rtbDeviceInfo.Text)
            Assert.NotEqual(dutObj.getDeviceInfo(F57XX_DEVICE.F5728ZI), form.rtbDeviceInfo.Text)
            Assert.Equal(F57XX_DEVICE.F5728ZJ, dutObj.pvt_device)
            Assert.Same(form.tabPageBlockDiagram, form.tabMainForm.SelectedTab)
            Assert.Equal("F5728ZJ_Default_Lookup_Table.csv", IO.Path.GetFileName(GainLut(form).lutFileName))
            ' The ZJ defaults are on the chip: TX_PA_BIAS 8 (the ZI default is 11).
            Assert.Equal(8, ChipRegister("BJDEV1", 35) And &HF)
            Assert.Equal(8US, dutObj.TX_PA_BIAS)
        Finally
            form.Close()
        End Try
    End Sub

    ' Device type, reading the chip back instead.
    <Fact>
    Public Sub ChoosingADeviceWithoutProgrammingReadsTheChipBack()
        Dim form As F57xx.Form1 = StartForm("BJDEV2")
        Try
            ' The chip holds TX_EN opposite to the check box, and nothing in TX_BIAS2.
            Dim onChip As Boolean = Not form.chkTxEn.Checked
            Dim registers As Integer() = DirectCast(StandInBoard("BJDEV2").GetType().GetField("Registers").GetValue(StandInBoard("BJDEV2")), Integer())
            registers(REG_CTRL_CFG) = If(onChip, 1 << TX_EN_BIT, 0)

            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() form.cbChipDeviceType.SelectedIndex = 3, DialogResult.No, DialogResult.OK)
            Assert.Equal(2, boxes.Count)
            Assert.Contains("Do you want to program the F5728L8(ZK) device with the recommended default values?", boxes(0))
            Assert.Contains("Reset complete.", boxes(1))

            Assert.Equal(Dut(form).getDeviceInfo(F57XX_DEVICE.F5728ZK), form.rtbDeviceInfo.Text)
            Assert.Equal(F57XX_DEVICE.F5728ZK, Dut(form).pvt_device)
            Assert.Equal("F5728ZK_Default_Lookup_Table.csv", IO.Path.GetFileName(GainLut(form).lutFileName))
            Assert.Equal(onChip, form.chkTxEn.Checked)
            ' No defaults were programmed.
            Assert.Equal(onChip, ChipTxEn("BJDEV2"))
            Assert.Equal(0, ChipRegister("BJDEV2", 35))
        Finally
            form.Close()
        End Try
    End Sub

    ' Auto-detect device.
    <Fact>
    Public Sub DetectSelectsTheDeviceTheChipReports()
        Dim form As F57xx.Form1 = StartForm("BJDET1", chipId:="00B")
        Try
            Assert.Equal("F5728ZH", form.cbChipDeviceType.Text)
            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() Click(form, "btnAutoDetectDevice_Click"), DialogResult.Yes, DialogResult.OK)
            Assert.Equal("F5728H6(ZJ)", form.cbChipDeviceType.Text)
            Assert.Equal(F57XX_DEVICE.F5728ZJ, Dut(form).pvt_device)
            Assert.Contains("Do you want to program the F5728H6(ZJ) device with the recommended default values?", boxes(0))
            Assert.Equal(2, boxes.Count)
            Assert.True(form.btnAutoDetectDevice.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DetectOfTheDeviceAlreadyChosenSetsItUpAgain()
        Dim form As F57xx.Form1 = StartForm("BJDET2", chipId:="208")
        Try
            Assert.Equal("F5728ZH", form.cbChipDeviceType.Text)
            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() Click(form, "btnAutoDetectDevice_Click"), DialogResult.Yes, DialogResult.OK)
            Assert.Equal("F5728ZH", form.cbChipDeviceType.Text)
            Assert.Equal(2, boxes.Count)
            Assert.Contains("Do you want to program the F5728ZH device with the recommended default values?", boxes(0))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DetectOfAnUnlistedIdSaysItCannotTell()
        Dim form As F57xx.Form1 = StartForm("BJDET3", chipId:="123")
        Try
            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() Click(form, "btnAutoDetectDevice_Click"))
            Assert.Single(boxes)
            Assert.Contains("Unable to determine the type of device on the evaluation board.", boxes(0))
            Assert.Contains("Error identifying device type", boxes(0))
            Assert.Equal("F5728ZH", form.cbChipDeviceType.Text)
            Assert.True(form.btnAutoDetectDevice.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    ' SPI address search.
    <Fact>
    Public Sub SearchFindsTheChipAndTheAddressFollows()
        Dim form As F57xx.Form1 = StartForm("BJSRCH1", chipAddress:="5")
        Try
            Assert.Equal("0", form.cbChipAddress.Text)
            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() Click(form, "btnSpiAddrSearch_Click"))
            ' One box: the result, and no jumper prompt for the address the search set.
            Assert.Single(boxes)
            Assert.Contains("Found one F57xx devices on the SPI bus at address 5", boxes(0))
            Assert.Equal("5", form.cbChipAddress.Text)
            Assert.Equal(5, Dut(form).chipAddress)
            Assert.True(form.btnSpiAddrSearch.Enabled)
            ' Writes now reach the chip.
            SetTxEn(form, False)
            SetTxEn(form, True)
            Assert.True(ChipTxEn("BJSRCH1"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SearchWithNoChipAnsweringSaysNoneWasFound()
        Dim form As F57xx.Form1 = StartForm("BJSRCH2")
        Try
            RemoveChip("BJSRCH2")
            Dim boxes As List(Of String) = AnswerMessageBoxes(Sub() Click(form, "btnSpiAddrSearch_Click"))
            Assert.Single(boxes)
            Assert.Contains("Unable to locate any F57xx devices on the SPI bus.", boxes(0))
            Assert.Equal("0", form.cbChipAddress.Text)
            Assert.Equal(0, Dut(form).chipAddress)
            Assert.True(form.btnSpiAddrSearch.Enabled)
        Finally
            form.Close()
        End Try
    End Sub
End Class
