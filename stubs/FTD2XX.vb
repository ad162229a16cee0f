' Stand-in for the FTDI D2XX .NET wrapper (a device driver, not rebuilt here): only the device
' type enum that the library names. The board itself is simulated by FtdiMpsseSpi.vb.
Namespace FTD2XX
    Public Class FTDI
        Public Enum FT_DEVICE
            FT_DEVICE_2232H
        End Enum
    End Class
End Namespace
