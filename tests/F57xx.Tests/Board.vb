<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens a f57xx on the board stand-in as Form1.OpenBoard does. Each test names its own board, so
''' every test starts from a chip of its own.
''' </summary>
Module Board
    ''' <summary>Sets the stand-in's settings: the one board connected and its chip.</summary>
    Sub ConnectBoard(serial As String, chipAddress As String, chipId As String)
        Environment.SetEnvironmentVariable("F57XX_BOARDS", serial)
        Environment.SetEnvironmentVariable("F57XX_CHIP_ADDRESS", chipAddress)
        Environment.SetEnvironmentVariable("F57XX_CHIP_ID", chipId)
    End Sub

    Function OpenDut(serial As String, Optional chipAddress As String = Nothing, Optional chipId As String = Nothing) As F57XX_DLL.f57xx
        ConnectBoard(serial, chipAddress, chipId)
        Dim dut As New F57XX_DLL.f57xx()
        Dim bcA As IDTftdi.FTDI_BOARD_CONFIGURATION
        Dim bcB As IDTftdi.FTDI_BOARD_CONFIGURATION
        bcA.FT_SPECIFY_SERIAL_NUMBER = True
        bcA.FT_DESIRED_SERIAL = serial + "A"
        bcB.FT_SPECIFY_SERIAL_NUMBER = True
        bcB.FT_DESIRED_SERIAL = serial + "B"
        dut.open(bcA, bcB, True)
        If chipAddress IsNot Nothing Then dut.chipAddress = CByte(chipAddress)
        Return dut
    End Function
End Module
