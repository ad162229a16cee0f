' Stand-in for the USB interface board (an FT2232H driven as an MPSSE SPI master) and the F5728
' chip on it: a device, so it is simulated, not driven. Settings, read from the environment:
'   F57XX_BOARDS        base serial numbers of the connected boards, comma separated (none set:
'                       no board connected); channel A of board S opens as S & "A", B as S & "B"
'   F57XX_CHIP_ADDRESS  the chip's SPI address on each board, 0 to 7 (default 0)
'   F57XX_CHIP_ID       the chip's ID register 19 in hex (default 20A, an F5728ZI)
'   F57XX_TEMP_CODE     the 10-bit code the temperature ADC reports in register 6 (default 512)
' Each SPI frame is decoded as the library builds it; what is read back is what was written, or
' the chip's own ID and temperature. An address with no chip answers &HFF (MISO pulled high).
Public Class FtdiMpsseSpi
    Public Enum ChipSelect
        Cs0
    End Enum

    Private Const REGISTER_COUNT As Integer = 80
    Private Const REG_ADC_DATA_TEMP As Integer = 6
    Private Const REG_CHIP_ID As Integer = 19
    Private Const RESET_BIT As Integer = 0

    ''' <summary>The state of one board, shared by every object that opens one of its channels.</summary>
    Private Class Board
        Public HighByte As Byte
        Public LowByte As Byte
        Public ChipAddress As Integer = CInt(Setting("F57XX_CHIP_ADDRESS", "0"))
        Public ChipId As Integer = Convert.ToInt32(Setting("F57XX_CHIP_ID", "20A"), 16)
        Public Registers(REGISTER_COUNT - 1) As Integer
        Public LutFe(127) As Integer
        Public LutVga(127) As Integer
    End Class

    Private Shared ReadOnly boards As New Dictionary(Of String, Board)
    Private ReadOnly configuration As IDTftdi.FTDI_BOARD_CONFIGURATION
    Private openedBoard As Board
    Private channel As Char
    Private clockFrequencyMHz As Double

    Public Sub New(ByVal configuration As IDTftdi.FTDI_BOARD_CONFIGURATION)
        Me.configuration = configuration
    End Sub

    Private Shared Function Setting(ByVal name As String, ByVal fallback As String) As String
        Dim value As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrWhiteSpace(value), fallback, value.Trim())
    End Function

    Public Property FT_MPSSE_HIGH_BUS_IDLE_VALUE As Byte
    Public Property FT_MPSSE_HIGH_BUS_IDLE_DIR As Byte
    Public Property FT_MPSSE_LOW_BUS_IDLE_VALUE As Byte
    Public Property FT_MPSSE_LOW_BUS_IDLE_DIR As Byte

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return openedBoard IsNot Nothing
        End Get
    End Property

    Public Function GetSerialNumberArrayConfiguredDeviceType() As String()
        Return Setting("F57XX_BOARDS", "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).ToArray()
    End Function

    Public Sub GetNumberOfConnectedDevices(ByRef count As UInteger)
        count = CUInt(GetSerialNumberArrayConfiguredDeviceType().Length)
    End Sub

    ''' <summary>Opens the channel named by the serial, or else the first board's channel by description.</summary>
    Public Sub Open()
        Dim serials As String() = GetSerialNumberArrayConfiguredDeviceType()
        Dim wanted As String = configuration.FT_DESIRED_SERIAL
        If Not configuration.FT_SPECIFY_SERIAL_NUMBER AndAlso serials.Length > 0 Then
            wanted = serials(0) & If(configuration.FT_DESCRIPTION = IDTftdi.FT_ZALNORIA_DESCRIPTION.DUAL_RS232_HS_B, "B", "A")
        End If
        If String.IsNullOrEmpty(wanted) OrElse Not serials.Contains(wanted.Substring(0, wanted.Length - 1)) Then
            Throw New Exception("FTDI device not found: " & wanted)
        End If
        Dim serial As String = wanted.Substring(0, wanted.Length - 1)
        SyncLock boards
            If Not boards.ContainsKey(serial) Then boards(serial) = New Board()
            openedBoard = boards(serial)
        End SyncLock
        channel = wanted.Last()
    End Sub

    Public Sub Close()
        openedBoard = Nothing
    End Sub

    Private Function OpenBoard() As Board
        If openedBoard Is Nothing Then Throw New InvalidOperationException("FTDI device not open")
        Return openedBoard
    End Function

    Public Sub SetClockFrequencyMHz(ByVal frequencyMHz As Double)
        OpenBoard()
        clockFrequencyMHz = frequencyMHz
    End Sub

    Public Sub SetMpsseSpiMode()
        OpenBoard()
    End Sub

    Public Sub flushBuffer()
        OpenBoard()
    End Sub

    Public Sub setMpsseGpioLowByte(ByVal value As Byte, ByVal direction As Byte)
        OpenBoard().LowByte = value
    End Sub

    Public Sub setMpsseGpioHighByte(ByVal value As Byte, ByVal direction As Byte)
        SetHighByte(value)
    End Sub

    Public Sub SetMpsseLowByteOutputsLow()
        OpenBoard().LowByte = 0
    End Sub

    Public Sub SetMpsseHighByteOutputsLow()
        SetHighByte(0)
    End Sub

    Public Sub SetPortCHighByteBitValue(ByVal state As Boolean, ByVal bit As Integer)
        Dim value As Integer = OpenBoard().HighByte And Not (1 << bit)
        SetHighByte(CByte(value Or If(state, 1 << bit, 0)))
    End Sub

    ''' <summary>Channel A's high byte carries the chip's pins; a rising RESET clears its registers.</summary>
    Private Sub SetHighByte(ByVal value As Byte)
        Dim b As Board = OpenBoard()
        If channel <> "A"c Then Return
        If (b.HighByte And (1 << RESET_BIT)) = 0 AndAlso (value And (1 << RESET_BIT)) <> 0 Then
            Array.Clear(b.Registers, 0, REGISTER_COUNT)
        End If
        b.HighByte = value
    End Sub

    Public Sub WriteSpiBytes(ByVal data As Byte(), ByVal length As Integer, ByVal cs As ChipSelect, ByVal csActiveLow As Boolean, ByVal command As Integer)
        Transfer(data, length)
    End Sub

    Public Sub WriteSpiBits(ByVal data As Byte(), ByVal length As Integer, ByVal cs As ChipSelect, ByVal csActiveLow As Boolean, ByVal command As Integer)
        Transfer(data, length)
    End Sub

    Public Function WriteSpiBytesWithReadback(ByVal data As Byte(), ByVal length As Integer, ByVal cs As ChipSelect) As Byte()
        Return Transfer(data, length)
    End Function

    ''' <summary>
    ''' One full-duplex frame. Byte 0: b7 global and b6 local LUT index select, b5-b2 chip address,
    ''' b1-b0 operation (00 register read, 10 register write, 01 LUT read, 11 LUT write); byte 1
    ''' the register address. Registers travel as 12-bit words, two in three bytes, MSB first.
    ''' </summary>
    Private Function Transfer(ByVal data As Byte(), ByVal length As Integer) As Byte()
        Dim b As Board = OpenBoard()
        Dim reply(length - 1) As Byte
        If channel <> "A"c OrElse (data(0) And &HC0) <> 0 Then Return reply
        If ((data(0) >> 2) And &HF) <> b.ChipAddress Then
            For i As Integer = 0 To length - 1
                reply(i) = &HFF
            Next
            Return reply
        End If
        Dim words As Integer = (length * 8 - 16) \ 12
        Select Case data(0) And 3
            Case 0
                For i As Integer = 0 To words - 1
                    PutWord(reply, 2, i, ReadRegister(data(1) + i, b))
                Next
            Case 2
                For i As Integer = 0 To words - 1
                    Dim address As Integer = data(1) + i
                    If address < REGISTER_COUNT AndAlso address <> REG_CHIP_ID AndAlso address <> REG_ADC_DATA_TEMP Then
                        b.Registers(address) = GetWord(data, 2, i)
                    End If
                Next
            Case 1
                Dim word As Integer = If((data(2) And 8) <> 0, b.LutVga, b.LutFe)((CInt(data(1)) << 3 Or data(2) >> 5) And 127)
                reply(3) = CByte(word >> 4)
                reply(4) = CByte((word And &HF) << 4)
            Case 3
                Dim index As Integer = CInt(data(1)) << 3 Or data(2) >> 5
                If length = 5 Then
                    Dim half As Integer() = If((data(2) And 8) <> 0, b.LutVga, b.LutFe)
                    half(index And 127) = CInt(data(3)) << 4 Or data(4) >> 4
                Else
                    For i As Integer = 0 To (length - 3) \ 3 - 1
                        b.LutFe((index + i) And 127) = GetWord(data, 3, 2 * i)
                        b.LutVga((index + i) And 127) = GetWord(data, 3, 2 * i + 1)
                    Next
                End If
        End Select
        Return reply
    End Function

    Private Function ReadRegister(ByVal address As Integer, ByVal b As Board) As Integer
        If address = REG_CHIP_ID Then Return b.ChipId And &HFFF
        If address = REG_ADC_DATA_TEMP Then Return &H400 Or (CInt(Setting("F57XX_TEMP_CODE", "512")) And &H3FF)
        Return If(address < REGISTER_COUNT, b.Registers(address), 0)
    End Function

    Private Shared Function GetWord(ByVal bytes As Byte(), ByVal start As Integer, ByVal n As Integer) As Integer
        Dim p As Integer = start + (n \ 2) * 3
        If n Mod 2 = 0 Then Return CInt(bytes(p)) << 4 Or bytes(p + 1) >> 4
        Return (CInt(bytes(p + 1)) And &HF) << 8 Or bytes(p + 2)
    End Function

    Private Shared Sub PutWord(ByVal bytes As Byte(), ByVal start As Integer, ByVal n As Integer, ByVal word As Integer)
        Dim p As Integer = start + (n \ 2) * 3
        If n Mod 2 = 0 Then
            bytes(p) = CByte((word >> 4) And &HFF)
            bytes(p + 1) = CByte((bytes(p + 1) And &HF) Or ((word And &HF) << 4))
        Else
            bytes(p + 1) = CByte((bytes(p + 1) And &HF0) Or ((word >> 8) And &HF))
            bytes(p + 2) = CByte(word And &HFF)
        End If
    End Sub
End Class
