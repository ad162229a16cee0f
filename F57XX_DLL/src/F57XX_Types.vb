''' <summary>
''' The device variants the library knows. UNKNOWN is last (value 9), which the GUI tests for, and
''' names are compared as strings by getDeviceInfo and SetDevice.
''' </summary>
Public Enum F57XX_DEVICE
    F5728ZH
    F5728ZI
    F5728ZJ
    F5728ZK
    F5728ZL
    F5728H8
    F5728H6
    F5728L8
    F5728L6
    UNKNOWN
End Enum

''' <summary>
''' One row of the DEVICES table: the fields of ID register 19 and the device they identify. Two
''' entries are equal when their three ID fields agree, whatever DEVICE_TYPE holds, so a probe
''' built with UNKNOWN matches the table row of the same revision.
''' </summary>
Public Structure DeviceOptions
    Public ID_FREQ As Integer
    Public ID_MAJOR_REV As Integer
    Public ID_METAL_REV As Integer
    Public DEVICE_TYPE As F57XX_DEVICE

    Public Overrides Function Equals(obj As Object) As Boolean
        If Not TypeOf obj Is DeviceOptions Then Return False
        Dim other As DeviceOptions = DirectCast(obj, DeviceOptions)
        Return ID_FREQ = other.ID_FREQ AndAlso ID_MAJOR_REV = other.ID_MAJOR_REV AndAlso ID_METAL_REV = other.ID_METAL_REV
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return (ID_FREQ << 8) Or (ID_MAJOR_REV << 4) Or ID_METAL_REV
    End Function
End Structure

''' <summary>
''' The VGA half of a gain LUT entry, one field per control bit group.
''' </summary>
Public Structure LutEntryVga
    Public isRx As Byte
    Public vga2CtrlValue As Byte
    Public vga1CtrlValue As Byte
    Public vga2AuxValue As Byte
    Public vga1AuxValue As Byte
    Public vgaSw3p5Value As Byte
    Public vgaSw0p5Value As Byte
End Structure

''' <summary>
''' The front-end half of a gain LUT entry as the table file holds it; rfVga_lna2_CtrlValue is the
''' RF VGA control for a transmit entry and the LNA2 control for a receive entry.
''' </summary>
Public Structure LutEntryFe
    Public isRx As Byte
    Public lna1CtrlValue As Byte
    Public rfVga_lna2_CtrlValue As Byte
    Public vga2BiasValue As Byte
    Public vga1BiasValue As Byte
End Structure

''' <summary>
''' The front-end half of a gain LUT entry as read back for a receive entry.
''' </summary>
Public Structure LutEntryRxFe
    Public lna1CtrlValue As Byte
    Public lna2CtrlValue As Byte
    Public vga2BiasValue As Byte
    Public vga1BiasValue As Byte
End Structure

''' <summary>
''' The front-end half of a gain LUT entry as read back for a transmit entry.
''' </summary>
Public Structure LutEntryTxFe
    Public rfVgaCtrlValue As Byte
    Public vga2BiasValue As Byte
    Public vga1BiasValue As Byte
End Structure

''' <summary>
''' Direction bit of a LUT index select, OR-ed into the SPI frame.
''' </summary>
Public Enum LUT_TXRX
    Tx = 0
    Rx = 1
End Enum

''' <summary>
''' Latch bit of a LUT index select, OR-ed into the SPI frame.
''' </summary>
Public Enum LUT_LATCH_ENABLE
    LUT_LATCH_ENABLE_EN = 1
End Enum
