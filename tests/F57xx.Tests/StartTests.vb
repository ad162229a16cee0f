''' <summary>
''' Starts Form1 through StartForm in three ways: with a board serial, with none, and with its
''' default gain table moved aside. The tests check the connection status, a control wired to the
''' chip, and that a missing table ends in a message and a disposed form. Each form is closed in
''' Finally so a failing assertion leaves no window open.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Form1StartsWiresItsControlsAndOpensTheBoard()
        Dim form As F57xx.Form1 = StartForm("START1")
        Try
            Assert.True(Dut(form).IsOpen)
            Assert.Equal("START1", form.cbAdapterSerialNumbers.Text)
            Assert.Equal("USB interface board connected.", form.toolStrLblConnectionStatus.Text)
            ' A wired control writes its field to the chip.
            form.chkTxEn.Checked = Not form.chkTxEn.Checked
            Pump()
            ' Pump lets the checkbox's handler run, so TX_EN follows whichever state the toggle
            ' produced.
            Assert.Equal(If(form.chkTxEn.Checked, 1US, 0US), Dut(form).TX_EN)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WithoutABoardTheFormAsksForOne()
        Dim form As F57xx.Form1 = StartForm(Nothing)
        Try
            Assert.False(Dut(form).IsOpen)
            Assert.Equal("Please connect USB interface board.", form.toolStrLblConnectionStatus.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WithoutTheDefaultGainTableTheFormSaysSoAndCloses()
        Dim table As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "F5728ZI_Default_Lookup_Table.csv")
        ' The rename is undone in Finally, so later tests still find the table.
        File.Move(table, table & ".away")
        Dim form As F57xx.Form1 = Nothing
        ' Mono writes an exception that leaves Form1_Load to the console.
        Dim console As New StringWriter()
        Dim runnerConsole As TextWriter = System.Console.Out
        System.Console.SetOut(console)
        Try
            Dim message As String = AnswerMessageBox(Sub() form = StartForm("NOTABLE"))
            Assert.Contains("The application will now exit.", message)
        Finally
            System.Console.SetOut(runnerConsole)
            File.Move(table & ".away", table)
        End Try
        Assert.DoesNotContain("Exception", console.ToString())
        Assert.True(form.IsDisposed)
    End Sub
End Class
