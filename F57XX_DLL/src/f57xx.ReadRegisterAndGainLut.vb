' Builds and sends the SPI frames for an F57xx device: register reads with 12-bit unpacking, gain
' LUT entry writes and reads, a bulk write of the whole 128-entry table, and gain LUT index
' selection in local and global modes. Each transfer first checks IoInterface.IsOpen, then moves
' the clock to the read or write frequency, then sends on chipSelect. The read and write frames
' share one address split across bytes 1 and 2, and they use the same bit positions for each LUT
' field. The LUT writers use the readLocalLut functions to check what they wrote when
' READBACK_EVERY_WRITE is set. They retry the write up to five times.
Imports System.ComponentModel
Imports System.Threading
Partial Public Class f57xx
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Read F57xx SPI registers starting at the given address
    ''' </summary>
    Public Function readRegister(ByVal registerAddress As UInt32, ByRef Length As Integer, Optional ByRef RaiseReadEvent As Boolean = True) As UInt32()
        ' When the interface is closed, the function sends nothing and returns an all-zero array
        ' of Length entries.
        If Not IoInterface.IsOpen Then
            ReDim readRegister(Length - 1)
            Exit Function
        End If
        ' The frame is 16 header bits plus 12 bits per register, rounded up to whole bytes.
        ' Length=1 gives ceil(28/8)=4 bytes, Length=2 gives exactly 5, and Length=3 gives
        ' ceil(52/8)=7.
        Dim writeData(Math.Ceiling((16 + 12 * Length) / 8) - 1) As Byte
        ' Byte 0 holds the low four chip-address bits in bits 5..2, with 00 in the two low bits.
        ' The LUT reads use 01 there and the LUT writes use 11. Byte 1 sends only the low 8 bits
        ' of the start address.
        writeData(0) = 0 Or (chipAddress And &HF) << 2 Or &H0
        writeData(1) = (registerAddress And &HFF&)
        ' Reads run at the read clock. ClockFrequencyMHz is set only when the stored current
        ' frequency differs from it.
        If pvt_readClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_readClockFrequencyMHz
        End If
        Dim readBytes() As Byte = Nothing
        Dim readError As Boolean = False
        ' The code makes up to 100 attempts, 20 ms apart. A response is accepted only when each of
        ' the first two returned bytes is 0x00 or 0xFF; any other value causes a retry.
        For loopCount = 1 To 100
            readBytes = (IoInterface.WriteSpiBytesWithReadback(writeData, writeData.Length, chipSelect))
            If (readBytes(0) = &H0 Or readBytes(0) = &HFF) AndAlso (readBytes(1) = &H0 Or readBytes(1) = &HFF) Then
                readError = False
                Exit For
            End If
            readError = True
            Thread.Sleep(20)
        Next
        ' After every attempt fails, listeners get RegisterReadError with the start address, and
        ' then the exception is thrown.
        If readError Then
            RaiseEvent RegisterReadError(Me, registerAddress)
            Throw (New System.Exception("Unable to read from the F57xx"))
        End If
        ' The payload starts at byte 2. Registers are 12 bits each, packed back to back, so two
        ' registers share three bytes.
        Dim temp(Length - 1) As UInt32
        Dim byteAddr = 2
        Dim registerAddr As UInt32 = 0
        For ctr = 1 To Length
            registerAddr = registerAddress + ctr - 1
            ' An odd position takes a whole byte as the high 8 bits plus the high nibble of the
            ' next byte, then advances one byte. An even position takes the remaining low nibble
            ' plus the following byte, then advances two. Example: payload bytes AB CD EF give
            ' register 0 = 0xABC and register 1 = 0xDEF, and the next pair starts at byte 5.
            If ctr And 1 Then
                temp(ctr - 1) = CUInt(readBytes(byteAddr)) << 4 Or (CUInt(readBytes(byteAddr + 1)) >> 4)
                ' RegisterRead fires once per register, in ascending order, with the address
                ' computed as start plus offset.
                If RaiseReadEvent Then
                    RaiseEvent RegisterRead(Me, registerAddr, temp(ctr - 1))
                End If
                byteAddr += 1
            Else
                temp(ctr - 1) = CUInt((readBytes(byteAddr) And &HF)) << 8 Or readBytes(byteAddr + 1)
                If RaiseReadEvent Then
                    RaiseEvent RegisterRead(Me, registerAddr, temp(ctr - 1))
                End If
                byteAddr += 2
            End If
        Next
        readRegister = temp
    End Function

    ''' <summary>
    ''' Unpacks a VGA entry into the field-by-field overload for the same slot and chip.
    ''' </summary>
    Public Sub writeLutStaticVGA(ByVal lutAddress As Byte, ByVal lutVgaEntry As LutEntryVga, ByVal chipAddr As Byte)
        writeLutStaticVGA(lutAddress,
                          lutVgaEntry.vga2CtrlValue,
                          lutVgaEntry.vga1CtrlValue,
                          lutVgaEntry.vga2AuxValue,
                          lutVgaEntry.vga1AuxValue,
                          lutVgaEntry.vgaSw3p5Value,
                          lutVgaEntry.vgaSw0p5Value,
                          chipAddr)
    End Sub
    Public Sub writeLutStaticVGA(ByVal lutAddress As Byte, ByVal vga2CtrlValue As Byte, ByVal vga1CtrlValue As Byte, ByVal vga2AuxValue As Byte, ByVal vga1AuxValue As Byte, ByVal vgaSw3p5Value As Byte, ByVal vgaSw0p5Value As Byte, ByVal chipAddr As Byte)
        ' A closed interface skips the write silently.
        If Not IoInterface.IsOpen Then Exit Sub
        Dim writeData(4) As Byte
        ' The low bits 11 in byte 0 select a LUT write.
        writeData(0) = 0 Or (chipAddr And &HF) << 2 Or &H3
        ' The LUT address is split: bits 7..3 go to byte 1 and bits 2..0 to the top of byte 2.
        ' Because lutAddress is a Byte, the 0x7F8 mask keeps only bits 7..3.
        writeData(1) = (lutAddress And &H7F8) >> 3
        ' Bit 3 of byte 2 set (0x08) addresses the VGA word of the entry. The FE writers and
        ' readers put 0 in that bit.
        writeData(2) = (lutAddress And &H7) << 5 Or &H8
        ' The VGA word is left-aligned in bytes 3..4: vga2 control nibble, then vga1 control
        ' nibble, then the aux and switch flags in bits 7..4 of byte 4. The low nibble of byte 4
        ' stays zero, and readLocalLut_VgaStruct decodes the same positions.
        writeData(3) = (vga2CtrlValue And &HFs) << 4 Or vga1CtrlValue And &HFs
        writeData(4) = (vga2AuxValue And &H1s) << 7 Or (vga1AuxValue And &H1s) << 6 Or (vgaSw3p5Value And &H1s) << 5 Or (vgaSw0p5Value And &H1s) << 4
        ' Writes use the write clock, which is switched only when it differs from the current one.
        If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
        End If

        Dim readError As Boolean = False '  assume the best....
        ' The code makes up to five write attempts. With READBACK_EVERY_WRITE off, the first write
        ' ends the call without verification.
        For loopCount = 1 To 5
            readError = False
            IoInterface.WriteSpiBytes(writeData, writeData.Length, chipSelect, True, 17)
            If READBACK_EVERY_WRITE = False Then Exit Sub
            ' The entry is read back and compared field by field against what was sent.
            Dim readbackLutVga As LutEntryVga = Me.readLocalLut_VgaStruct(lutAddress, chipAddr)
            If (readbackLutVga.vga2CtrlValue = vga2CtrlValue) And
                (readbackLutVga.vga1CtrlValue = vga1CtrlValue) And
                (readbackLutVga.vga2AuxValue = vga2AuxValue) And
                (readbackLutVga.vga1AuxValue = vga1AuxValue) And
                (readbackLutVga.vgaSw3p5Value = vgaSw3p5Value) And
                (readbackLutVga.vgaSw0p5Value = vgaSw0p5Value) Then Exit Sub
            ' A mismatch is read once more before anything is decided, so one bad readback does
            ' not force a rewrite. The loop writes again only when both reads disagree.
            readbackLutVga = Me.readLocalLut_VgaStruct(lutAddress, chipAddr)
            If Not ((readbackLutVga.vga2CtrlValue = vga2CtrlValue) And
                (readbackLutVga.vga1CtrlValue = vga1CtrlValue) And
                (readbackLutVga.vga2AuxValue = vga2AuxValue) And
                (readbackLutVga.vga1AuxValue = vga1AuxValue) And
                (readbackLutVga.vgaSw3p5Value = vgaSw3p5Value) And
                (readbackLutVga.vgaSw0p5Value = vgaSw0p5Value)) Then
                ' readError only marks the attempt. After the fifth failure the loop ends and the
                ' sub returns without raising anything.
                readError = True
            Else
                readError = False
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the transmit FE word of one entry. It uses the same frame, clock switch and retry
    ''' scheme as the VGA writer, but with bit 3 of byte 2 cleared.
    ''' </summary>
    Public Sub writeLutStaticTxFE(ByVal lutAddress As Byte, ByVal rfVgaCtrlValue As Byte, ByVal vga2BiasValue As Byte, ByVal vga1BiasValue As Byte, ByVal chipAddr As Byte)
        If Not IoInterface.IsOpen Then Exit Sub
        Dim writeData(4) As Byte
        writeData(0) = 0 Or (chipAddr And &HF) << 2 Or &H3
        writeData(1) = (lutAddress And &H7F8) >> 3
        writeData(2) = (lutAddress And &H7) << 5 Or &H0
        ' Bit 7 of byte 3 stays 0, rfVga control goes in bits 6..3, vga2 bias in bits 2..0, and
        ' vga1 bias in the high nibble of byte 4. Example: rfVga 5, vga2 bias 2 and vga1 bias 9
        ' give byte 3 = 0x2A and byte 4 = 0x90.
        writeData(3) = (rfVgaCtrlValue And &HFs) << 3 Or (vga2BiasValue And &H7S)
        writeData(4) = (vga1BiasValue And &HFs) << 4
        If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
        End If

        Dim readError As Boolean = False '  assume the best....
        For loopCount = 1 To 5
            readError = False
            IoInterface.WriteSpiBytes(writeData, writeData.Length, chipSelect, True, 17)
            If READBACK_EVERY_WRITE = False Then Exit Sub
            ' Not(any field differs) is true only when all three fields match. Otherwise a second
            ' read decides between returning and rewriting.
            Dim readbackLutTxFe As LutEntryTxFe = Me.readLocalLut_TxFeStruct(lutAddress, chipAddr)
            If Not ((Not readbackLutTxFe.rfVgaCtrlValue = rfVgaCtrlValue) Or
                (Not readbackLutTxFe.vga2BiasValue = vga2BiasValue) Or
                (Not readbackLutTxFe.vga1BiasValue = vga1BiasValue)) Then
                Exit Sub
            End If
            readbackLutTxFe = Me.readLocalLut_TxFeStruct(lutAddress, chipAddr)
            If (Not readbackLutTxFe.rfVgaCtrlValue = rfVgaCtrlValue) Or
                (Not readbackLutTxFe.vga2BiasValue = vga2BiasValue) Or
                (Not readbackLutTxFe.vga1BiasValue = vga1BiasValue) Then
                readError = True
            Else
                readError = False
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' rfVga_lna2_CtrlValue is passed as the lna2 control, so a Fe entry is written with the
    ''' receive FE layout.
    ''' </summary>
    Public Sub writeLutStaticFe(ByVal lutAddress As Byte, ByVal lutFeEntry As LutEntryFe, ByVal chipAddr As Byte)
        writeLutStaticRxFE(lutAddress, lutFeEntry.lna1CtrlValue, lutFeEntry.rfVga_lna2_CtrlValue, lutFeEntry.vga2BiasValue, lutFeEntry.vga1BiasValue, chipAddr)
    End Sub
    Public Sub writeLutStaticRxFE(ByVal lutAddress As Byte, ByVal lna1CtrlValue As Byte, ByVal lna2CtrlValue As Byte, ByVal vga2BiasValue As Byte, ByVal vga1BiasValue As Byte, ByVal chipAddr As Byte)
        If Not IoInterface.IsOpen Then Exit Sub
        Dim writeData(4) As Byte
        writeData(0) = 0 Or (chipAddr And &HF) << 2 Or &H3
        writeData(1) = (lutAddress And &H7F8) >> 3
        writeData(2) = (lutAddress And &H7) << 5 Or &H0
        ' The receive layout matches the transmit one except bit 7 of byte 3, which carries the
        ' low bit of lna1. lna2 control fills bits 6..3, where the transmit writer puts rfVga
        ' control.
        writeData(3) = (lna1CtrlValue And &H1) << 7 Or (lna2CtrlValue And &HFs) << 3 Or (vga2BiasValue And &H7s)
        writeData(4) = (vga1BiasValue And &HFs) << 4
        If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
        End If

        Dim readError As Boolean = False '  assume the best....
        For loopCount = 1 To 5
            readError = False
            IoInterface.WriteSpiBytes(writeData, writeData.Length, chipSelect, True, 17)
            If READBACK_EVERY_WRITE = False Then Exit Sub
            ' The check uses readLocalLut_RxFeStruct with the same two-reads-then-rewrite scheme,
            ' and it returns silently after five failed attempts.
            Dim readbackLutRxFe As LutEntryRxFe = Me.readLocalLut_RxFeStruct(lutAddress, chipAddr)
            If Not ((Not readbackLutRxFe.lna1CtrlValue = lna1CtrlValue) Or
                (Not readbackLutRxFe.lna2CtrlValue = lna2CtrlValue) Or
                (Not readbackLutRxFe.vga2BiasValue = vga2BiasValue) Or
                (Not readbackLutRxFe.vga1BiasValue = vga1BiasValue)) Then
                Exit Sub
            End If
            readbackLutRxFe = Me.readLocalLut_RxFeStruct(lutAddress, chipAddr)
            If (Not readbackLutRxFe.lna1CtrlValue = lna1CtrlValue) Or
                (Not readbackLutRxFe.lna2CtrlValue = lna2CtrlValue) Or
                (Not readbackLutRxFe.vga2BiasValue = vga2BiasValue) Or
                (Not readbackLutRxFe.vga1BiasValue = vga1BiasValue) Then
                readError = True
            Else
                readError = False
                Exit Sub
            End If
        Next
    End Sub


    ''' <summary>
    ''' Writes all 128 entries in one burst from address 0, then optionally verifies every entry.
    ''' Both dictionaries need keys 0 to 127; a missing key makes the Dictionary indexer throw
    ''' KeyNotFoundException before anything is sent.
    ''' </summary>
    Public Sub writeLutStatic(ByVal lutFe As Dictionary(Of UInt32, LutEntryFe), ByVal lutVga As Dictionary(Of UInt32, LutEntryVga), ByVal chipAddr As Byte)
        Dim lutAddress As UInt16 = 0
        If Not IoInterface.IsOpen Then Exit Sub

        ' The frame is 3 header bytes plus 3 bytes per entry, 387 bytes in all. The header address
        ' is fixed at 0, with bit 3 of byte 2 clear.
        Dim writeData(3 + 3 * 128 - 1) As Byte
        writeData(0) = 0 Or (chipAddr And &HF) << 2 Or &H3
        writeData(1) = (lutAddress And &H7F8) >> 3
        writeData(2) = (lutAddress And &H7) << 5 Or &H0

        Dim byteIdx As Integer = 3
        For lutIdx As UInt32 = 0 To 127
            ' Each entry takes 24 bits: the 12-bit FE word directly followed by the 12-bit VGA
            ' word, with no padding. Byte 0 holds lna1, lna2 and vga2 bias. Byte 1 holds vga1
            ' bias, then vga2 control. Byte 2 holds vga1 control, then vga2 aux, vga1 aux, sw3p5
            ' and sw0p5 in bits 3..0.
            writeData(byteIdx) = (lutFe(lutIdx).lna1CtrlValue And &H1s) << 7 Or
                (lutFe(lutIdx).rfVga_lna2_CtrlValue And &HFs) << 3 Or
                (lutFe(lutIdx).vga2BiasValue And &H7s)
            writeData(byteIdx + 1) = (lutFe(lutIdx).vga1BiasValue And &HFs) << 4 Or
                (lutVga(lutIdx).vga2CtrlValue And &HFs)
            writeData(byteIdx + 2) = (lutVga(lutIdx).vga1CtrlValue And &HFs) << 4 Or
                (lutVga(lutIdx).vga2AuxValue And &H1s) << 3 Or
                (lutVga(lutIdx).vga1AuxValue And &H1s) << 2 Or
                (lutVga(lutIdx).vgaSw3p5Value And &H1s) << 1 Or
                (lutVga(lutIdx).vgaSw0p5Value And &H1s)
            byteIdx += 3
        Next
        If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
        End If

        Dim readError As Boolean = False '  assume the best....
        Dim vgaAddress As Byte = 0
        Dim loopCount As Integer = 0
        ' Each attempt rewrites the whole table. A mismatching word is re-read once before it
        ' counts as an error. The first confirmed error stops the scan so that the next attempt
        ' can rewrite.
        For loopCount = 1 To 5
            readError = False
            IoInterface.WriteSpiBytes(writeData, writeData.Length, chipSelect, True, 17)
            If READBACK_EVERY_WRITE = False Then Exit Sub
            For vgaAddress = 0 To 127
                Dim readbackLutVga As LutEntryVga = Me.readLocalLut_VgaStruct(vgaAddress, chipAddr)
                Dim readbackLutRxFe As LutEntryRxFe = Me.readLocalLut_RxFeStruct(vgaAddress, chipAddr)

                If (Not (readbackLutRxFe.lna1CtrlValue = lutFe(vgaAddress).lna1CtrlValue)) Or
                    (Not (readbackLutRxFe.lna2CtrlValue = lutFe(vgaAddress).rfVga_lna2_CtrlValue)) Or
                    (Not (readbackLutRxFe.vga2BiasValue = lutFe(vgaAddress).vga2BiasValue)) Or
                    (Not (readbackLutRxFe.vga1BiasValue = lutFe(vgaAddress).vga1BiasValue)) Then
                    readbackLutRxFe = Me.readLocalLut_RxFeStruct(vgaAddress, chipAddr)
                    If (Not (readbackLutRxFe.lna1CtrlValue = lutFe(vgaAddress).lna1CtrlValue)) Or
                        (Not (readbackLutRxFe.lna2CtrlValue = lutFe(vgaAddress).rfVga_lna2_CtrlValue)) Or
                        (Not (readbackLutRxFe.vga2BiasValue = lutFe(vgaAddress).vga2BiasValue)) Or
                        (Not (readbackLutRxFe.vga1BiasValue = lutFe(vgaAddress).vga1BiasValue)) Then
                        readError = True
                    End If
                End If
                If (Not ((readbackLutVga.vga2CtrlValue = lutVga(vgaAddress).vga2CtrlValue) And
                    (readbackLutVga.vga1CtrlValue = lutVga(vgaAddress).vga1CtrlValue) And
                    (readbackLutVga.vga2AuxValue = lutVga(vgaAddress).vga2AuxValue) And
                    (readbackLutVga.vga1AuxValue = lutVga(vgaAddress).vga1AuxValue) And
                    (readbackLutVga.vgaSw3p5Value = lutVga(vgaAddress).vgaSw3p5Value) And
                    (readbackLutVga.vgaSw0p5Value = lutVga(vgaAddress).vgaSw0p5Value))) Then
                    readbackLutVga = Me.readLocalLut_VgaStruct(vgaAddress, chipAddr)
                    If (Not ((readbackLutVga.vga2CtrlValue = lutVga(vgaAddress).vga2CtrlValue) And
                        (readbackLutVga.vga1CtrlValue = lutVga(vgaAddress).vga1CtrlValue) And
                        (readbackLutVga.vga2AuxValue = lutVga(vgaAddress).vga2AuxValue) And
                        (readbackLutVga.vga1AuxValue = lutVga(vgaAddress).vga1AuxValue) And
                        (readbackLutVga.vgaSw3p5Value = lutVga(vgaAddress).vgaSw3p5Value) And
                        (readbackLutVga.vgaSw0p5Value = lutVga(vgaAddress).vgaSw0p5Value))) Then
                        readError = True
                    End If
                End If
                If readError Then Exit For
            Next
            If Not readError Then Exit For
        Next
        ' loopCount is declared outside the loop, so it keeps its value afterwards. A successful
        ' attempt leaves 1..5, while five failed attempts leave 6. The exception names vgaAddress,
        ' which Exit For left at the failing entry.
        If loopCount > 5 Then

            If readError Then Throw New Exception(String.Format("F57xx.vb:  Readback error on VGA lut address {0}.", vgaAddress.ToString))
        End If
    End Sub

    ''' <summary>
    ''' Selects a gain LUT index on one chip, with no readback. Byte 0 sets bit 6 (64) and holds the
    ''' chip address in bits 5..2, with txRx ORed into the low bits unmasked. The address split
    ''' matches the LUT writes, and latchEnable goes in bit 4 of byte 2.
    ''' </summary>
    Public Sub writeGainLutMode1IndexLocal(ByVal lutAddress As Byte, ByVal chipAddr As Byte, ByVal txRx As LUT_TXRX, ByVal latchEnable As LUT_LATCH_ENABLE)
        If IoInterface.IsOpen Then

            Dim writeData(2) As Byte
            writeData(0) = 64 Or (chipAddr And &HF) << 2 Or txRx
            writeData(1) = (lutAddress And &H7F8) >> 3
            writeData(2) = (lutAddress And &H7) << 5 Or (latchEnable << 4)
            If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
                Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
            End If
            IoInterface.WriteSpiBytes(writeData, writeData.Length, chipSelect, True, 17)
        End If
    End Sub
    ''' <summary>
    ''' This 2-byte frame carries no chip address. Bit 7 of byte 0 is set, the low bit of txRx goes
    ''' in bit 4, and address bit 7 goes in bit 0, because 0x780 keeps only bit 7 of a Byte. Address
    ''' bits 6..0 fill bits 7..1 of byte 1, and latchEnable fills bit 0. Example: address 0x85, txRx
    ''' 1 and latch 1 give 0x91 0x0B.
    ''' </summary>
    Public Sub writeGainLutMode1IndexGlobal(ByVal lutAddress As Byte, ByVal txRx As LUT_TXRX, ByVal latchEnable As LUT_LATCH_ENABLE)
        If IoInterface.IsOpen Then
            Dim writeData(1) As Byte
            writeData(0) = 128 Or (txRx And &H1) << 4 Or (lutAddress And &H780) >> 7
            writeData(1) = (lutAddress And &H7F) << 1 Or latchEnable And &H1
            If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
                Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
            End If
            IoInterface.WriteSpiBytes(writeData, writeData.Length, chipSelect, True, 17)
        End If
    End Sub

    '''<summary>
    ''' If NEXT_LUT_SETTING and GLOBAL lut mode is selected and the target on this spi selects 
    ''' and clocks, the toggle mode will execute the next lut pattern
    ''' </summary>
    Public Sub writeGainLutModeGlobalToggleModeNextLut()
        ' The two-byte buffer is never filled, so only zeros are sent, through WriteSpiBits with
        ' &H13 as its last argument.
        If IoInterface.IsOpen Then

            Dim writeData(1) As Byte
            If pvt_writeClockFrequencyMHz <> pvt_clockFrequencyMHz Then
                Me.ClockFrequencyMHz = pvt_writeClockFrequencyMHz
            End If
            IoInterface.WriteSpiBits(writeData, writeData.Length, chipSelect, True, &H13)
        End If
    End Sub

    ''' <summary>
    ''' Reads one VGA word with the writer's address frame, but with 01 in the low bits of byte 0
    ''' and bit 3 of byte 2 set. A closed interface returns a new default LutEntryVga.
    ''' </summary>
    Public Function readLocalLut_VgaStruct(ByVal lutAddress As Byte, ByVal chipAddress As Byte) As LutEntryVga
        If Not IoInterface.IsOpen Then Return New LutEntryVga
        Dim writeData(4) As Byte
        writeData(0) = 0 Or (chipAddress And &HF) << 2 Or &H1
        writeData(1) = (lutAddress And &H7F8) >> 3
        writeData(2) = ((lutAddress And &H7) << 5) Or &H8
        If pvt_readClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_readClockFrequencyMHz
        End If
        ' Makes one transfer with no retry. The fields come from bytes 3 and 4, mirroring the
        ' positions that writeLutStaticVGA packs.
        Dim readBytes As Byte() = (IoInterface.WriteSpiBytesWithReadback(writeData, writeData.Length, chipSelect))
        Dim rtnStruct As LutEntryVga
        rtnStruct.vga2CtrlValue = (readBytes(3) And &HF0) >> 4
        rtnStruct.vga1CtrlValue = readBytes(3) And &HF
        rtnStruct.vga2AuxValue = (readBytes(4) And &H80) >> 7
        rtnStruct.vga1AuxValue = (readBytes(4) And &H40) >> 6
        rtnStruct.vgaSw3p5Value = (readBytes(4) And &H20) >> 5
        rtnStruct.vgaSw0p5Value = (readBytes(4) And &H10) >> 4
        Return rtnStruct
    End Function

    ''' <summary>
    ''' Reads the FE word, with bit 3 of byte 2 clear, using the receive layout. lna1 comes from bit
    ''' 7 of byte 3, lna2 from bits 6..3, vga2 bias from bits 2..0, and vga1 bias from the high
    ''' nibble of byte 4.
    ''' </summary>
    Public Function readLocalLut_RxFeStruct(ByVal lutAddress As Byte, ByVal chipAddress As Byte) As LutEntryRxFe
        If Not IoInterface.IsOpen Then Return New LutEntryRxFe
        Dim writeData(4) As Byte
        writeData(0) = 0 Or (chipAddress And &HF) << 2 Or &H1
        writeData(1) = (lutAddress And &H7F8) >> 3
        writeData(2) = ((lutAddress And &H7) << 5) Or &H0
        If pvt_readClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_readClockFrequencyMHz
        End If
        Dim readBytes As Byte() = (IoInterface.WriteSpiBytesWithReadback(writeData, writeData.Length, chipSelect))
        Dim rtnStruct As LutEntryRxFe
        rtnStruct.lna1CtrlValue = (readBytes(3) And &H80) >> 7
        rtnStruct.lna2CtrlValue = (readBytes(3) And &H78) >> 3
        rtnStruct.vga2BiasValue = (readBytes(3) And &H7)
        rtnStruct.vga1BiasValue = (readBytes(4) And &HF0) >> 4
        Return rtnStruct
    End Function
    Public Function readLocalLut_TxFeStruct(ByVal lutAddress As Byte, ByVal chipAddress As Byte) As LutEntryTxFe
        If Not IoInterface.IsOpen Then Return New LutEntryTxFe
        Dim writeData(4) As Byte
        writeData(0) = 0 Or (chipAddress And &HF) << 2 Or &H1
        writeData(1) = (lutAddress And &H7F8) >> 3
        writeData(2) = ((lutAddress And &H7) << 5) Or &H0
        If pvt_readClockFrequencyMHz <> pvt_clockFrequencyMHz Then
            Me.ClockFrequencyMHz = pvt_readClockFrequencyMHz
        End If
        Dim readBytes As Byte() = IoInterface.WriteSpiBytesWithReadback(writeData, writeData.Length, chipSelect)
        ' Byte 3 becomes the high half of a 16-bit word. Bit 15, which holds lna1 in the receive
        ' layout, is masked off. Example: bytes 0x2A 0x90 give 0x2A90, which decodes to rfVga 5,
        ' vga2 bias 2 and vga1 bias 9.
        Dim LutData As UInt16 = CUShort((CUInt(readBytes(3 + 0)) << 8) Or readBytes(3 + 1))
        Dim rtnStruct As LutEntryTxFe
        rtnStruct.rfVgaCtrlValue = CByte((LutData And &H7800s) >> 11)
        rtnStruct.vga2BiasValue = CByte((LutData And &H700s) >> 8)
        rtnStruct.vga1BiasValue = CByte((LutData And &HF0s) >> 4)
        Return rtnStruct
    End Function

    ''' <summary>
    ''' Sets an instance field, public or non-public, found through meType by reflection. For
    ''' example, name "gain" and channel 3 target the field "gain_3". When GetField finds no such
    ''' field it returns Nothing, and SetValue then raises NullReferenceException; the field must
    ''' also accept a UInt16 value.
    ''' </summary>
    Private Sub setVariableByStringName(ByRef name As String, ByRef channel As Integer, ByRef value As UInt16)
        Dim modName As String = name & "_" & channel.ToString
        meType.GetField(modName, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic).SetValue(Me, value)
    End Sub

End Class
