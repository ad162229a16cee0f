' Stand-in for the USB interface board's configuration types (part of the board's driver layer,
' not rebuilt here): which FTDI channel to open, by description or by serial number.
Namespace IDTftdi
    Public Enum FT_ZALNORIA_DESCRIPTION
        DUAL_RS232_HS_A
        DUAL_RS232_HS_B
        ZALNORIA_DEVICE_GENERIC_BOARD
    End Enum

    Public Structure FTDI_BOARD_CONFIGURATION
        Public FT_MODEL As FTD2XX.FTDI.FT_DEVICE
        Public FT_DESCRIPTION As FT_ZALNORIA_DESCRIPTION
        Public FT_SPECIFY_SERIAL_NUMBER As Boolean
        Public FT_DESIRED_SERIAL As String
    End Structure
End Namespace
