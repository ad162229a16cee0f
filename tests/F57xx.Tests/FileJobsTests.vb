''' <summary>
''' Temperature measurement, the register read/write tab, the logs, the device
''' settings file and the gain lookup table, each driven from Form1 on the board stand-in.
''' </summary>
Public Class FileJobsTests
    ''' <summary>
    ''' Covers private and public instance members, so the same flags reach Form1's private handlers
    ''' and fields, Control's protected methods and the private field of the message box form.
    ''' </summary>
    Private Const Instance As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' Runs action while answering, in turn, each modal form it opens: a file dialog gets the next
    ''' of filePaths typed into its file name box and accepted, a message box its accept button (OK
    ''' or Yes); any other form, or a file dialog when no path is left, is cancelled. Returns what
    ''' each form said, in order: a file dialog its title, a message box its text, a line feed and
    ''' its caption.
    ''' </summary>
    Private Shared Function Answer(action As Action, ParamArray filePaths As String()) As List(Of String)
        Dim said As New List(Of String)
        ' Forms already open before the action, such as Form1 itself, are marked answered up front
        ' so the timer never clicks or cancels them.
        Dim answered As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim paths As New Queue(Of String)(filePaths)
        ' The timer's ticks arrive while the action is blocked inside a modal dialog, because that
        ' dialog keeps pumping messages, so a 50 ms poll can find and answer it.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' A copy is iterated because clicking or cancelling a form changes
                ' Application.OpenForms during the loop.
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' Each modal, visible form is answered once; a dialog that stays open over
                    ' several ticks is not clicked twice.
                    If answered.Contains(f) OrElse Not f.Modal OrElse Not f.Visible Then Continue For
                    answered.Add(f)
                    ' Mono's message box draws its text itself and keeps it in this field.
                    Dim message As FieldInfo = f.GetType().GetField("msgbox_text", Instance)
                    ' A form that has the message box field is treated as a message box; every
                    ' other modal form is handled as a file dialog or cancelled.
                    If message IsNot Nothing Then
                        said.Add(CStr(message.GetValue(f)) & vbLf & f.Text)
                    Else
                        said.Add(f.Text)
                        ' Mono's file dialog is a managed form; its file name box is its one
                        ' editable combo box, its accept button Open or Save.
                        Dim nameBox As ComboBox = f.Controls.OfType(Of ComboBox)().SingleOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                        ' With no file name box, or no path left, the form is cancelled and
                        ' Continue For skips the accept click.
                        If nameBox Is Nothing OrElse paths.Count = 0 Then
                            f.DialogResult = DialogResult.Cancel
                            Continue For
                        End If
                        ' Paths are taken in order, so the first file dialog gets filePaths(0),
                        ' the next filePaths(1).
                        nameBox.Text = paths.Dequeue()
                    End If
                    ' The accept button closes the form with its result: Open or Save for a file
                    ' dialog, OK or Yes for a message box.
                    DirectCast(f.AcceptButton, Button).PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
            ' Pump runs while the timer is still live, so a dialog raised by work queued during
            ' the action is still answered.
            Pump()
        Finally
            ' Disposing stops the timer, so dialogs opened later in the test are not answered by
            ' this call.
            timer.Dispose()
        End Try
        ' The list's order is the order in which the ticks found the forms, e.g. a dialog's title
        ' and then the message box that followed it.
        Return said
    End Function

    Private Shared Function TempFile(extension As String) As String
        ' The "N" format gives 32 hex digits without hyphens, so every call names a new file;
        ' callers delete it in Finally.
        Return Path.Combine(Path.GetTempPath(), "f57xx-tests-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>Calls a private handler of Form1 with its control as the sender, as the control does.</summary>
    Private Shared Sub Raise(form As F57xx.Form1, handler As String, sender As Object, e As EventArgs)
        ' An exception thrown inside the handler reaches the caller wrapped in a
        ' TargetInvocationException, as Invoke does for any reflected call.
        GetType(F57xx.Form1).GetMethod(handler, Instance).Invoke(form, {sender, e})
    End Sub

    ''' <summary>Records, in order, every register written through dut.</summary>
    Private Shared Function RecordWrites(dut As F57XX_DLL.f57xx) As List(Of KeyValuePair(Of UInteger, UInteger))
        Dim writes As New List(Of KeyValuePair(Of UInteger, UInteger))
        ' The handler is never removed, so the list keeps growing for as long as the driver raises
        ' RegisterWritten; callers clear it to look at one step alone.
        AddHandler dut.RegisterWritten, Sub(s, address, value) writes.Add(New KeyValuePair(Of UInteger, UInteger)(address, value))
        Return writes
    End Function

#Region "17. Temperature"
    <Fact>
    Public Sub MeasureShowsTheAdcCodeAndTheTemperatureFromSlopeAndOffset()
        ' The test expects every temperature sample to come back as this code; the variable is
        ' cleared in Finally so later tests see no fixed code.
        Environment.SetEnvironmentVariable("F57XX_TEMP_CODE", "700")
        Dim form As F57xx.Form1 = StartForm("TEMP1")
        Try
            Dim dut As F57XX_DLL.f57xx = AppForm.Dut(form)
            Dim writes = RecordWrites(dut)
            Dim temperatureReads As Integer = 0
            ' Only reads of register 6 are counted, one per sample, so twenty samples give a count
            ' of 20.
            AddHandler dut.RegisterRead, Sub(s, address, value) If address = 6 Then temperatureReads += 1
            form.nudBasicAdcTempCount.Value = 20
            form.tbBasicAdcSlopeTemp.Text = "0.5"
            ' The slope and offset are exact in decimal, so the shown result can be compared as
            ' text.
            form.tbBasicAdcOffsetTemp.Text = "-100.25"

            Raise(form, "btnBasicAdcMeasTemp_Click", form.btnBasicAdcMeasTemp, EventArgs.Empty)

            ' Median of twenty samples of code 700: 700 * 0.5 - 100.25.
            Assert.Equal("700", form.tbBasicAdcDigValTemp.Text)
            ' 700 * 0.5 = 350, and 350 - 100.25 = 249.75.
            Assert.Equal("249.75", form.tbBasicAdcValueTemp.Text)
            Assert.Equal(20, temperatureReads)
            ' Register 4: the oscillator (b11) is on for the whole measurement, TEMP (b0) is set
            ' before each sample and cleared after it, and both end cleared.
            Dim register4 As List(Of UInteger) = writes.Where(Function(w) w.Key = 4).Select(Function(w) w.Value).ToList()
            ' &H800 is b11 alone: the oscillator is switched on before TEMP is first set.
            Assert.Equal(&H800UI, register4.First())
            ' &H801 is b11 and b0 together, written once for each of the twenty samples.
            Assert.Equal(20, register4.Where(Function(v) v = &H801UI).Count())
            ' Masking with &H801 checks that b11 and b0 are both clear in the final write,
            ' whatever the other bits hold.
            Assert.Equal(0UI, register4.Last() And &H801UI)
            ' The button is enabled again once the measurement has finished.
            Assert.True(form.btnBasicAdcMeasTemp.Enabled)

            ' Avg shows the mean code instead; the temperature still comes from the median.
            form.rbAdvTempAvgAvg.Checked = True
            ' Switching the averaging choice empties the temperature box until the next
            ' measurement.
            Assert.Equal("", form.tbBasicAdcValueTemp.Text)
            Environment.SetEnvironmentVariable("F57XX_TEMP_CODE", "701")
            Raise(form, "btnBasicAdcMeasTemp_Click", form.btnBasicAdcMeasTemp, EventArgs.Empty)
            Assert.Equal("701", form.tbBasicAdcDigValTemp.Text)
            ' 701 * 0.5 = 350.5, and 350.5 - 100.25 = 250.25; with every sample equal, mean and
            ' median are both 701.
            Assert.Equal("250.25", form.tbBasicAdcValueTemp.Text)
        Finally
            Environment.SetEnvironmentVariable("F57XX_TEMP_CODE", Nothing)
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MeasureWithAnEmptySlopeReportsTheErrorAndLeavesTheOscillatorOff()
        Dim form As F57xx.Form1 = StartForm("TEMP2")
        Try
            form.tbBasicAdcSlopeTemp.Text = ""
            ' No paths are given, so the one message box is answered with OK and nothing else is
            ' expected.
            Dim said = Answer(Sub() Raise(form, "btnBasicAdcMeasTemp_Click", form.btnBasicAdcMeasTemp, EventArgs.Empty))

            Assert.Single(said)
            Assert.StartsWith("Software exception detected." & vbNewLine, said(0))
            Assert.Equal("", form.tbBasicAdcDigValTemp.Text)
            Assert.Equal("", form.tbBasicAdcValueTemp.Text)
            ' A second driver on the same board reads OSC_EN from the chip, proving the failed
            ' measurement left the oscillator off.
            Assert.Equal(0US, OpenDut("TEMP2").OSC_EN)
            ' The button is enabled again even though the measurement failed.
            Assert.True(form.btnBasicAdcMeasTemp.Enabled)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OffsetBoxTakesOnlyNumberKeysAndRejectsTextThatIsNoNumber()
        Dim form As F57xx.Form1 = StartForm(Nothing)
        Try
            Dim box As Control = form.tbBasicAdcOffsetTemp
            ' ChrW(8) is Backspace; minus, point, the digits and Backspace are the keys the box
            ' keeps (Handled stays False).
            For Each key As Char In "-.0123456789" & ChrW(8)
                Dim e As New KeyPressEventArgs(key)
                Raise(form, "tbBasicAdcOffsetTemp_KeyPress", box, e)
                Assert.False(e.Handled, "key " & AscW(key) & " is taken")
            Next
            ' Letters, plus, space, comma, slash, colon and "e" are swallowed, so exponent
            ' notation cannot be typed.
            For Each key As Char In "a+ ,/:e"
                Dim e As New KeyPressEventArgs(key)
                Raise(form, "tbBasicAdcOffsetTemp_KeyPress", box, e)
                Assert.True(e.Handled, "key " & AscW(key) & " is dropped")
            Next

            ' The key filter lets "1-2" through; validation holds the focus until it parses.
            box.Text = "1-2"
            ' Cancel set to True by the handler keeps the focus in the box.
            Dim bad As New ComponentModel.CancelEventArgs()
            Dim said = Answer(Sub() Raise(form, "tbBasicAdcOffsetTemp_Validating", box, bad))
            Assert.True(bad.Cancel)
            ' Answer joins the message text and the caption with a line feed.
            Assert.Equal({"Please check the data entered. It Is Not in the correct format." & vbLf & "Invalid data"}, said)

            box.Text = "-12.5"
            Dim good As New ComponentModel.CancelEventArgs()
            ' A value that parses raises no message box and leaves Cancel False.
            said = Answer(Sub() Raise(form, "tbBasicAdcOffsetTemp_Validating", box, good))
            Assert.False(good.Cancel)
            Assert.Empty(said)
        Finally
            form.Close()
        End Try
    End Sub
#End Region

#Region "18. Register RW tab"
    <Fact>
    Public Sub RegisterTabShowsOnItsKeysAndReadsAndWritesRegisters()
        Dim form As F57xx.Form1 = StartForm("REGRW")
        Try
            ' The register tab is absent until its key combination is pressed.
            Assert.False(form.tabMainForm.TabPages.Contains(form.tabAdvRegRw))
            ' OnKeyDown is raised on the form itself with Ctrl+Shift+Alt+B.
            GetType(Control).GetMethod("OnKeyDown", Instance).Invoke(form, {New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.Alt Or Keys.B)})
            Assert.True(form.tabMainForm.TabPages.Contains(form.tabAdvRegRw))
            Dim chip As F57XX_DLL.f57xx = OpenDut("REGRW")
            Dim log As RichTextBox = form.txtRegisterRdWrLog

            ' No name chosen: the address is logged as a number.
            form.nudRegAddr.Value = 40
            ' 40 is 0x28, logged with two hex digits, and 0x3C with four, as "0x003C".
            form.nudRegValue.Value = &H3C
            Click(form, "btnWriteRegister_Click")
            Assert.Equal(&H3CUI, chip.readRegister(40))
            Assert.Contains("Chip 0  WRITE        0x28 = 0x003C", log.Text)

            ' A name chosen sets its address, and the name is logged.
            Assert.Equal(AppForm.Dut(form).RegPropertyNames.Count, form.cbRegisterNames.Items.Count)
            form.cbRegisterNames.SelectedItem = "TX_PPF"
            ' Choosing TX_PPF fills in its address, 36 (0x24).
            Assert.Equal(36D, form.nudRegAddr.Value)
            form.nudRegValue.Value = &H5A
            Click(form, "btnWriteRegister_Click")
            Assert.Equal(&H5AUI, chip.readRegister(36))
            Assert.Contains("Chip 0  WRITE        TX_PPF = 0x005A", log.Text)

            ' Writing through the second driver changes the chip behind the form's back, so the
            ' read must really go to the chip.
            chip.writeRegister(36, &H123UI)
            Click(form, "btnReadRegister_Click")
            ' NumericUpDown.Value is a Decimal, hence CDec of 0x123 = 291.
            Assert.Equal(CDec(&H123), form.nudRegValue.Value)
            Assert.Contains("Chip 0  READ         TX_PPF = 0x0123", log.Text)

            ' Read All logs every named register; register 6 answers DONE and code 512.
            Dim linesBefore As Integer = log.Lines.Count(Function(l) l.Contains("READ"))
            Click(form, "btnReadAllRawRegisters_Click")
            ' Counting READ lines before and after shows that Read All adds exactly one line for
            ' each name in the list.
            Assert.Equal(linesBefore + form.cbRegisterNames.Items.Count, log.Lines.Count(Function(l) l.Contains("READ")))
            ' Read All logs the register under its REG_..._ADDR name and still sees the 0x123
            ' written above.
            Assert.Contains("Chip 0  READ         REG_TX_PPF_ADDR = 0x0123", log.Text)
            ' 0x0600 = 0x400 (b10, DONE) + 0x200 (512).
            Assert.Contains("Chip 0  READ         REG_ADC_DATA_TEMP_ADDR = 0x0600", log.Text)

            Click(form, "btnClearDebugRegLog_Click")
            Assert.Equal("", log.Text)
        Finally
            form.Close()
        End Try
    End Sub
#End Region

#Region "19. Logs"
    <Fact>
    Public Sub LogsRecordWhileEnabledClearAndSaveToTheChosenFile()
        Dim form As F57xx.Form1 = StartForm("LOGS")
        Dim fieldLogFile As String = TempFile(".txt")
        Dim registerLogFile As String = TempFile(".txt")
        Try
            Dim writes = RecordWrites(AppForm.Dut(form))
            ' Both logs start switched off.
            form.chkTxEn.Checked = Not form.chkTxEn.Checked
            Pump()
            Assert.Equal("", form.txtBitFieldLog.Text)
            Assert.Equal("", form.txtRegisterLog.Text)

            form.chkEnableBitFieldLog.Checked = True
            form.chkEnableRegLog.Checked = True
            ' Writes of the first change are dropped so only those of the next change are checked
            ' against the log.
            writes.Clear()
            form.chkTxEn.Checked = Not form.chkTxEn.Checked
            Pump()
            ' The field value is formatted with four hex digits, e.g. 1 gives "0x0001".
            Assert.Contains(String.Format("Chip 0  WRITE        TX_EN = 0x{0:X4}", If(form.chkTxEn.Checked, 1, 0)), form.txtBitFieldLog.Text)
            ' Each register the change wrote is logged by the RegisterWritten event.
            Assert.NotEmpty(writes)
            For Each w In writes
                ' Address with two hex digits and value with four, e.g. address 36 with value 6
                ' gives "0x24 = 0x0006".
                Assert.Contains(String.Format("Chip 0  WRITE        0x{0:X2} = 0x{1:X4}", w.Key, w.Value), form.txtRegisterLog.Text)
            Next

            ' The path is typed into the save dialog; the title "Save log" is the only form seen,
            ' so saving shows no message box.
            Dim said = Answer(Sub() Click(form, "btnSaveLog_Click"), fieldLogFile)
            Assert.Equal({"Save log"}, said)
            ' The saved file holds the same lines as the box, in the same order.
            Assert.Equal(form.txtBitFieldLog.Lines, File.ReadAllLines(fieldLogFile))
            said = Answer(Sub() Click(form, "btnSaveRegisterLog_Click"), registerLogFile)
            Assert.Equal({"Save log"}, said)
            Assert.Equal(form.txtRegisterLog.Lines, File.ReadAllLines(registerLogFile))

            Click(form, "btnClearLog_Click")
            Click(form, "btnClearRegisterLog_Click")
            Assert.Equal("", form.txtBitFieldLog.Text)
            Assert.Equal("", form.txtRegisterLog.Text)
        Finally
            form.Close()
            File.Delete(fieldLogFile)
            File.Delete(registerLogFile)
        End Try
    End Sub

    <Fact>
    Public Sub AFullLogDropsItsOldestLinesInBlocksAndShowsTheNewestLast()
        Dim form As F57xx.Form1 = StartForm("FULLLOG")
        Try
            form.chkEnableRegLog.Checked = True
            ' The form's private register log object is fetched so entries can be added directly,
            ' without chip writes.
            Dim log As F57xx.logWindow = DirectCast(GetType(F57xx.Form1).GetField("logRegisterObj", Instance).GetValue(form), F57xx.logWindow)
            Dim entry As Integer = 0
            ' Filling stops once fewer than 60 characters of room are left, so the entries added
            ' next overflow the box and force old lines out.
            Do While form.txtRegisterLog.TextLength + 60 < form.txtRegisterLog.MaxLength
                entry += 1
                log.AddAddressedLogEntry(F57xx.logWindow.readWriteEnum.WRITE, 0, "FIELD_" & entry, CUInt(entry))
            Loop
            Dim firstLines As New HashSet(Of String)
            For i As Integer = 1 To 50
                entry += 1
                log.AddAddressedLogEntry(F57xx.logWindow.readWriteEnum.WRITE, 0, "FIELD_" & entry, CUInt(entry))
                Dim text As String = form.txtRegisterLog.Text
                ' The text never exceeds MaxLength and never becomes empty.
                Assert.InRange(text.Length, 1, form.txtRegisterLog.MaxLength)
                ' The text still starts with a full timestamped line, so old text is removed in
                ' whole lines.
                Assert.Matches("^\d\d:\d\d:\d\d\.\d{3}  Chip 0  WRITE        FIELD_\d+ = 0x", text)
                ' {0:X4} formats the entry number as hex, e.g. entry 300 gives "FIELD_300 =
                ' 0x012C"; the newest entry is always the last line.
                Assert.EndsWith(String.Format("FIELD_{0} = 0x{0:X4}", entry) & vbLf, text)
                firstLines.Add(text.Substring(0, text.IndexOf(vbLf)))
            Next
            ' Old lines go in blocks, not one for every new entry.
            Assert.InRange(firstLines.Count, 1, 2)
        Finally
            form.Close()
        End Try
    End Sub
#End Region

#Region "20. Settings file"
    <Fact>
    Public Sub SettingsFileSavedAndLoadedFromTheFileMenuProgramsTheChip()
        Dim form As F57xx.Form1 = StartForm("SETGUI")
        Dim settingsFile As String = TempFile(".xml")
        Try
            form.nudTxPpfQ.Value = 5
            Pump()
            ' said(0) is the save dialog's title and said(1) the message box that follows the
            ' save.
            Dim said = Answer(Sub() form.SaveSettingsFileMenuItem.PerformClick(), settingsFile)
            Assert.Equal(2, said.Count)
            Assert.Equal("Settings file saved successfully." & vbLf & "Setings File Save Completed", said(1))
            ' Each field is saved as an element named after its property, TX_PPF_Q holding "5".
            Assert.Equal("5", Xml.Linq.XDocument.Load(settingsFile).Root.Element("TX_PPF_Q").Value)

            form.nudTxPpfQ.Value = 9
            Pump()
            ' The chip holds 9 before loading, so loading must put 5 back on the chip itself.
            Assert.Equal(9US, OpenDut("SETGUI").TX_PPF_Q)

            said = Answer(Sub() form.OpenSettingsFileMenuItem.PerformClick(), settingsFile)
            Assert.Equal(2, said.Count)
            Assert.Equal("Settings file loaded successfully." & vbLf & "DUT Settings File Load Completed", said(1))
            Assert.Equal(5US, OpenDut("SETGUI").TX_PPF_Q)
            ' Loading also moves the control to the loaded value.
            Assert.Equal(5D, form.nudTxPpfQ.Value)
        Finally
            form.Close()
            File.Delete(settingsFile)
        End Try
    End Sub

    <Fact>
    Public Sub SettingsFileRoundTripsThroughTheLibrary()
        Dim first As String = TempFile(".xml")
        Dim second As String = TempFile(".xml")
        Try
            ' SETLIB1 and SETLIB2 are separate boards, so the target chip starts without the
            ' source's values.
            Dim source As F57XX_DLL.f57xx = OpenDut("SETLIB1")
            source.TX_PPF_Q = 7
            source.TX_EN = 1
            source.saveSettingsFile(first)
            Dim root As Xml.Linq.XElement = Xml.Linq.XDocument.Load(first).Root
            Assert.Equal("UP_DOWN_CONNVERTER_SETTINGS", root.Name.LocalName)
            Assert.Equal("7", root.Element("TX_PPF_Q").Value)

            Dim target As F57XX_DLL.f57xx = OpenDut("SETLIB2")
            target.loadSettingsFile(first)
            ' Loading sets the driver's fields only; ProgramDevice writes them to the chip.
            Assert.Equal(0US, OpenDut("SETLIB2").TX_PPF_Q)
            target.ProgramDevice()
            Assert.Equal(7US, OpenDut("SETLIB2").TX_PPF_Q)
            Assert.Equal(1US, OpenDut("SETLIB2").TX_EN)
            ' Every field comes back: the second driver saves the same file.
            target.saveSettingsFile(second)
            ' The two files are compared as whole texts, so any field not carried over by loading
            ' would show up as a difference.
            Assert.Equal(File.ReadAllText(first), File.ReadAllText(second))
        Finally
            File.Delete(first)
            File.Delete(second)
        End Try
    End Sub
#End Region

#Region "21, 22. Gain lookup table"
    ''' <summary>
    ''' A gain table file: two comment lines and a blank line, then rows 0 to rows-1 of 12 fields
    ''' whose values differ from row to row and stay in each field's range.
    ''' </summary>
    Private Shared Function TableLines(rows As Integer) As List(Of String)
        Dim lines As New List(Of String) From {"// gain table of FileJobsTests", "# index,isRx,vga2,vga1,aux2,aux1,sw3p5,sw0p25,lna1,lna2,bias2,bias1", ""}
        For i As Integer = 0 To rows - 1
            ' Field order is index, isRx, vga2, vga1, aux2, aux1, sw3p5, sw0p25, lna1, lna2,
            ' bias2, bias1; e.g. i = 9 gives "9,1,9,0,1,0,0,1,1,1,1,1".
            lines.Add(String.Join(",", i, i Mod 2, i Mod 16, (i \ 16) Mod 16, i Mod 2, (i \ 2) Mod 2, (i \ 4) Mod 2, (i \ 8) Mod 2,
                                  (i \ 3) Mod 2, (i \ 5) Mod 16, i Mod 8, (i \ 7) Mod 16))
        Next
        Return lines
    End Function

    <Theory>
    <InlineData(128, -1, Nothing, 128, Nothing)>
    <InlineData(127, -1, Nothing, 0, "line number 131." & vbCrLf & "{0}" & vbCrLf & "Incorrect number of rows. The gain lookup table file must contain excatly 128 rows.")>
    <InlineData(129, -1, Nothing, 0, "Incorrect number of rows.")>
    <InlineData(128, 5, "5,0,1,2,0,0,0,0,0,1,2", 0, "line number 9." & vbCrLf & "{0}" & vbCrLf & "Incorrect number of columns. For Gain LUT each row must contain exactly 12 columns.")>
    <InlineData(128, 5, "5,0,1,2,0,0,0,0,0,1,2,3,", 0, "Incorrect number of columns.")>
    <InlineData(128, 5, "no commas here", 0, "Incorrect number of rows.")>
    <InlineData(128, 5, "5,0,256,2,0,0,0,0,0,1,2,3", 127, Nothing)>
    <InlineData(128, 5, "4,0,1,2,0,0,0,0,0,1,2,3", 127, Nothing)>
    Public Sub GainLutFileChecksRowsColumnsAndValues(rows As Integer, changedRow As Integer, changedLine As String, expectedSize As Integer, expectedError As String)
        ' A row that is no number in range (256 for a Byte) still counts as a row but is not
        ' stored; a repeated index overwrites the earlier row; a line without commas is skipped.
        Dim lines As List(Of String) = TableLines(rows)
        ' A changedRow of -1 leaves the table as generated.
        If changedRow >= 0 Then lines(3 + changedRow) = changedLine
        Dim lutFile As String = TempFile(".csv")
        Try
            File.WriteAllLines(lutFile, lines)
            Dim table As F57xx.f57xx_GainLut = Nothing
            ' The constructor runs inside Answer so its error box is answered and captured; it
            ' still returns a table, which is then checked.
            Dim said = Answer(Sub() table = New F57xx.f57xx_GainLut(lutFile, Nothing))
            ' Any error leaves the table size at 0.
            Assert.Equal(CUInt(expectedSize), table.lutSize)
            If expectedError Is Nothing Then
                Assert.Empty(said)
                Assert.Equal(lutFile, table.lutFileName)
                Assert.Equal(CByte(9), table.GetLookupTableVgaEntry(CByte(9)).vga2CtrlValue)
                ' Row 9 is never the changed row, so its vga2 is 9 and its lna2 is 9 \ 5 = 1.
                Assert.Equal(CByte(9 \ 5), table.GetLookupTableFeEntry(CByte(9)).rfVga_lna2_CtrlValue)
            Else
                Assert.Single(said)
                Assert.StartsWith("Exception in loading gain lookup table on line number ", said(0))
                Assert.Contains(String.Format(expectedError, lutFile), said(0))
                ' A failed load leaves no file name.
                Assert.Equal("", table.lutFileName)
            End If
        Finally
            File.Delete(lutFile)
        End Try
    End Sub

    <Fact>
    Public Sub GainLutOfAMissingFileThrows()
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() New F57xx.f57xx_GainLut("/nonexistent/table.csv", Nothing))
        ' A missing file is not shown in a message box; it is thrown as a plain Exception whose
        ' message is the text, CrLf and the path.
        Assert.Equal("LUT File Not Found" & vbCrLf & "/nonexistent/table.csv", ex.Message)
    End Sub

    <Fact>
    Public Sub GainLutLoadedFromTheFileMenuIsProgrammedIntoTheChip()
        Dim form As F57xx.Form1 = StartForm("LUTGUI")
        Dim goodFile As String = TempFile(".csv")
        Dim shortFile As String = TempFile(".csv")
        Try
            File.WriteAllLines(goodFile, TableLines(128))
            File.WriteAllLines(shortFile, TableLines(127))

            Dim said = Answer(Sub() form.OpenGainLutMenuItem.PerformClick(), goodFile)
            Assert.Equal(2, said.Count)
            ' said(0) is the open dialog's title and said(1) the success box.
            Assert.Equal("Gain lookup table loaded successfully." & vbLf & "Gain lookup table load completed", said(1))
            Assert.Equal(goodFile, GainLut(form).lutFileName)

            said = Answer(Sub() form.OpenGainLutMenuItem.PerformClick(), shortFile)
            Assert.Contains(said, Function(s) s.StartsWith("Exception in loading gain lookup table on line number 131.") AndAlso s.Contains("Incorrect number of rows."))
            Assert.DoesNotContain(said, Function(s) s.Contains("loaded successfully"))
            ' After the failed load the table from goodFile is still the loaded one.
            Assert.Equal(goodFile, GainLut(form).lutFileName)

            ' Control > Program Gain Lookup Table writes the loaded table to the chip.
            form.ProgramGainLutToolStripMenuItem.PerformClick()
            Pump()
            Assert.Equal("Gain LUT Data Programmed!", form.ToolStripSentLabel.Text)
            Dim chip As F57XX_DLL.f57xx = OpenDut("LUTGUI")
            Dim table As F57xx.f57xx_GainLut = GainLut(form)
            ' Each of the 128 entries is compared, front-end fields as well as VGA fields.
            For i As Byte = 0 To 127
                Dim vga As LutEntryVga = table.lutVga(i)
                Dim fe As LutEntryFe = table.lutFe(i)
                Dim chipVga As LutEntryVga = chip.readLocalLut_VgaStruct(i, 0)
                Dim chipFe As LutEntryRxFe = chip.readLocalLut_RxFeStruct(i, 0)
                Assert.Equal({vga.vga2CtrlValue, vga.vga1CtrlValue, vga.vga2AuxValue, vga.vga1AuxValue, vga.vgaSw3p5Value, vga.vgaSw0p5Value},
                             {chipVga.vga2CtrlValue, chipVga.vga1CtrlValue, chipVga.vga2AuxValue, chipVga.vga1AuxValue, chipVga.vgaSw3p5Value, chipVga.vgaSw0p5Value})
                ' The table's rfVga_lna2_CtrlValue is compared with the chip's lna2CtrlValue.
                Assert.Equal({fe.lna1CtrlValue, fe.rfVga_lna2_CtrlValue, fe.vga2BiasValue, fe.vga1BiasValue},
                             {chipFe.lna1CtrlValue, chipFe.lna2CtrlValue, chipFe.vga2BiasValue, chipFe.vga1BiasValue})
            Next

            ' A table that does not read back is reported, and the status does not call it programmed.
            form.VerifyEveryWriteToolStripMenuItem.PerformClick()
            ' Verify is on and address 3 has no chip, so the table's writes do not read back.
            AnswerMessageBoxes(Sub() form.cbChipAddress.SelectedIndex = 3, DialogResult.OK)
            said = AnswerMessageBoxes(Sub() form.ProgramGainLutToolStripMenuItem.PerformClick(), DialogResult.OK, DialogResult.OK)
            Assert.StartsWith("Exception in writing Gain LUT entry to hardware", said(0))
            ' The failed programming must not leave the success text in the status label.
            Assert.NotEqual("Gain LUT Data Programmed!", form.ToolStripSentLabel.Text)
        Finally
            form.Close()
            File.Delete(goodFile)
            File.Delete(shortFile)
        End Try
    End Sub
#End Region
End Class
