' Loads a gain lookup table from a comma-separated file and serves it as two dictionaries keyed by
' each row's first column: one holds VGA values and one holds front-end values for the same index.
' Assigning lutFileName does the whole load: it parses every data row into a pair of entries and
' checks column and row counts. Only then does it swap in the new dictionaries, lutSize and file
' name together. lutSize also marks whether a table is loaded, so every lookup, check and update
' throws until a load succeeds.
Option Strict On
Imports F57XX_DLL
Imports Microsoft.VisualBasic.FileIO.FileSystem

Public Class f57xx_GainLut
    Dim _lutFileName As String = ""
    ''' <summary>
    ''' Number of distinct indices from the last successful load; zero means nothing is loaded, and
    ''' the range checks use it as the exclusive upper bound on indices.
    ''' </summary>
    Public Property lutSize As UInteger = 0
    ''' <summary>
    ''' Both dictionaries stay Nothing until a load succeeds and are replaced whole by each later
    ''' load; being public, outside changes to them skip the lutSize checks.
    ''' </summary>
    Public lutVga As Dictionary(Of UInteger, LutEntryVga)
    Public lutFe As Dictionary(Of UInteger, LutEntryFe)
    Dim parent As Windows.Forms.Form
    ''' <summary>
    ''' Each data row must split into exactly this many fields: the index, isRx, six VGA values and
    ''' four front-end values.
    ''' </summary>
    Const COLUMN_COUNT As UInteger = 12
    ''' <summary>
    ''' Any 12-column row counts against this, even one whose values fail to parse, so it limits
    ''' rows read rather than entries stored.
    ''' </summary>
    Const ROW_COUNT As UInteger = 128

    ''' <summary>
    ''' parent is set before lutFileName because the setter loads the file at once and needs the
    ''' form for its error box; a missing file throws out of this constructor.
    ''' </summary>
    Public Sub New(ByRef fileName As String, parentForm As System.Windows.Forms.Form)
        parent = parentForm
        lutFileName = fileName
    End Sub

    ''' <summary>
    ''' Leaves lutSize at zero and both dictionaries Nothing, so the table is unusable until
    ''' lutFileName is assigned.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The Byte index widens to the UInteger key; only key presence is checked here, not the
    ''' lutSize bound.
    ''' </summary>
    Public Function GetLookupTableVgaEntry(ByRef index As Byte) As LutEntryVga
        Dim newLutEntry As LutEntryVga
        If lutSize = 0 Then
            Throw New Exception("Invalid lookup table")
        End If

        If lutVga.ContainsKey(index) Then
            newLutEntry = lutVga(index)
        Else

            Throw New Exception("Invalid lookup table index")

        End If

        Return newLutEntry
    End Function


    ''' <summary>
    ''' Same lookup against the front-end dictionary; both are filled from the same rows, so they
    ''' share keys unless Update has added an index to only one.
    ''' </summary>
    Public Function GetLookupTableFeEntry(ByRef index As Byte) As LutEntryFe
        Dim newLutEntry As LutEntryFe
        If lutSize = 0 Then
            Throw New Exception("Invalid lookup table")
        End If

        If lutFe.ContainsKey(index) Then
            newLutEntry = lutFe(index)
        Else

            Throw New Exception("Invalid lookup table index")

        End If

        Return newLutEntry
    End Function

    ''' <summary>
    ''' Throws rather than returning False when index is at or past lutSize: with 128 entries, index
    ''' 128 throws while 127 is looked up, because the bound is the entry count, not the largest
    ''' index in the file.
    ''' </summary>
    Public Function ContainsVga(ByRef index As UInteger) As Boolean
        If lutSize = 0 Then
            Throw New Exception("Invalid lookup table")
        End If

        If index >= lutSize Then
            Throw New Exception("Invalid lookup table index")
        End If


        If lutVga.ContainsKey(index) Then
            Return True
        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Mirrors ContainsVga against the front-end dictionary, with the same bounds.
    ''' </summary>
    Public Function ContainsFe(ByRef index As UInteger) As Boolean
        If lutSize = 0 Then
            Throw New Exception("Invalid lookup table")
        End If

        If index >= lutSize Then
            Throw New Exception("Invalid lookup table index")
        End If


        If lutFe.ContainsKey(index) Then
            Return True
        Else

            Return False

        End If

    End Function

    ''' <summary>
    ''' Adds or replaces the VGA entry without touching the front-end table or lutSize, so an index
    ''' below lutSize that the file lacked becomes a new key.
    ''' </summary>
    Public Sub Update(ByRef index As UInteger, ByRef newLutEntry As LutEntryVga)
        If lutSize = 0 Then
            Throw New Exception("Invalid lookup table")
        End If

        If index >= lutSize Then
            Throw New Exception("Invalid lookup table index")
        End If

        lutVga(index) = newLutEntry

    End Sub

    ''' <summary>
    ''' Front-end counterpart of the VGA Update, with the same bounds and effects.
    ''' </summary>
    Public Sub Update(ByRef index As UInteger, ByRef newLutEntry As LutEntryFe)
        If lutSize = 0 Then
            Throw New Exception("Invalid lookup table")
        End If

        If index >= lutSize Then
            Throw New Exception("Invalid lookup table index")
        End If

        lutFe(index) = newLutEntry

    End Sub

    ''' <summary>
    ''' Setting this reloads the table; the getter returns the last file that loaded successfully,
    ''' not the last value assigned.
    ''' </summary>
    Public Property lutFileName As String
        Get
            Return _lutFileName
        End Get
        Set(value As String)
            Dim lineNumber As UInteger = 0
            Dim rowCount As UInteger = 0

            ' Checked outside the Try, so a missing file is thrown to the caller instead of being
            ' shown in the message box.
            If FileExists(value) = False Then
                Throw New Exception($"LUT File Not Found{vbCrLf}{value}")
            End If

            Try

                ' Built in local dictionaries so that any failure leaves the current table,
                ' lutSize and file name unchanged.
                Dim newLutVga As New Dictionary(Of UInteger, LutEntryVga)
                Dim newLutFe As New Dictionary(Of UInteger, LutEntryFe)
                Using sr As New System.IO.StreamReader(value)
                    Dim line As String
                    ' Continue Do jumps to the Until test, which passes for skipped lines because
                    ' they are empty or comments, not Nothing.
                    Do
                        lineNumber += 1UI
                        line = sr.ReadLine
                        ' A line with no comma that is not a comment, such as a whitespace-only
                        ' line, falls through every branch and is ignored without being counted.
                        If IsNothing(line) = False Then
                            '/ want the code to skip comments anywhere in the file,
                            '/ and skip empty lines
                            If ((line.StartsWith("//")) OrElse (line.StartsWith("#")) OrElse (line = "")) Then
                                '/ just skip the comments and empty lines and go to the next line
                                Continue Do
                            ElseIf line.Contains(",") Then
                                '/ Expect to see only comma separated values here
                                Dim splitString As String() = line.Split(","c)

                                If IsNothing(splitString) = False Then
                                    ' A trailing comma adds an empty field: eleven values plus a
                                    ' trailing comma split into 12 fields and pass this check, but
                                    ' the empty last field then fails to parse.
                                    If splitString.Length <> COLUMN_COUNT Then
                                        Throw New Exception($"Incorrect number of columns. For Gain LUT each row must contain exactly {COLUMN_COUNT} columns.")
                                    Else
                                        ' Counted before parsing, so a 12-column row with a bad
                                        ' value still counts toward ROW_COUNT though it stores no
                                        ' entry.
                                        rowCount += 1UI
                                        Dim parseOK0 As Boolean
                                        Dim parseOK1 As Boolean
                                        Dim parseOK2 As Boolean
                                        Dim parseOK3 As Boolean
                                        Dim parseOK4 As Boolean
                                        Dim parseOK5 As Boolean
                                        Dim parseOK6 As Boolean
                                        Dim parseOK7 As Boolean
                                        Dim parseOK8 As Boolean
                                        Dim parseOK9 As Boolean
                                        Dim parseOK10 As Boolean
                                        Dim parseOK11 As Boolean

                                        Dim index As UInt32
                                        Dim isRx As Byte
                                        Dim vga2CtrlValue As Byte
                                        Dim vga1CtrlValue As Byte
                                        Dim vga2AuxValue As Byte
                                        Dim vga1AuxValue As Byte
                                        Dim vgaSw3p5Value As Byte
                                        Dim vgaSw0p5Value As Byte
                                        Dim lna1CtrlValue As Byte
                                        Dim rfVga_lna2_CtrlValue As Byte
                                        Dim vga2BiasValue As Byte
                                        Dim vga1BiasValue As Byte

                                        ' Default integer parsing accepts surrounding spaces and
                                        ' rejects text out of range for the target type, so " 12"
                                        ' parses while "256" or "-1" fails for a Byte field.
                                        parseOK0 = UInt32.TryParse(CStr(splitString(0)), index)
                                        parseOK1 = Byte.TryParse(CStr(splitString(1)), isRx)
                                        parseOK2 = Byte.TryParse(CStr(splitString(2)), vga2CtrlValue)
                                        parseOK3 = Byte.TryParse(CStr(splitString(3)), vga1CtrlValue)
                                        parseOK4 = Byte.TryParse(CStr(splitString(4)), vga2AuxValue)
                                        parseOK5 = Byte.TryParse(CStr(splitString(5)), vga1AuxValue)
                                        parseOK6 = Byte.TryParse(CStr(splitString(6)), vgaSw3p5Value)
                                        parseOK7 = Byte.TryParse(CStr(splitString(7)), vgaSw0p5Value)
                                        parseOK8 = Byte.TryParse(CStr(splitString(8)), lna1CtrlValue)
                                        parseOK9 = Byte.TryParse(CStr(splitString(9)), rfVga_lna2_CtrlValue)
                                        parseOK10 = Byte.TryParse(CStr(splitString(10)), vga2BiasValue)
                                        parseOK11 = Byte.TryParse(CStr(splitString(11)), vga1BiasValue)

                                        ' A row with any unparsable field is dropped silently,
                                        ' with no exception and no message.
                                        If ((parseOK0) AndAlso
                                            (parseOK1) AndAlso
                                            (parseOK2) AndAlso
                                            (parseOK3) AndAlso
                                            (parseOK4) AndAlso
                                            (parseOK5) AndAlso
                                            (parseOK6) AndAlso
                                            (parseOK7) AndAlso
                                            (parseOK8) AndAlso
                                            (parseOK9) AndAlso
                                            (parseOK10) AndAlso
                                            (parseOK11)) Then


                                            Dim newVgaLutEntry As New LutEntryVga
                                            Dim newFeLutEntry As New LutEntryFe

                                            newVgaLutEntry.isRx = isRx
                                            newVgaLutEntry.vga2CtrlValue = vga2CtrlValue
                                            newVgaLutEntry.vga1CtrlValue = vga1CtrlValue
                                            newVgaLutEntry.vga2AuxValue = vga2AuxValue
                                            newVgaLutEntry.vga1AuxValue = vga1AuxValue
                                            newVgaLutEntry.vgaSw3p5Value = vgaSw3p5Value
                                            newVgaLutEntry.vgaSw0p5Value = vgaSw0p5Value

                                            newFeLutEntry.isRx = isRx
                                            newFeLutEntry.lna1CtrlValue = lna1CtrlValue
                                            newFeLutEntry.rfVga_lna2_CtrlValue = rfVga_lna2_CtrlValue
                                            newFeLutEntry.vga2BiasValue = vga2BiasValue
                                            newFeLutEntry.vga1BiasValue = vga1BiasValue

                                            ' Assigning by key means a repeated index overwrites
                                            ' the earlier row: 128 rows in which one index appears
                                            ' twice yield 127 entries.
                                            newLutVga(index) = newVgaLutEntry
                                            newLutFe(index) = newFeLutEntry
                                        End If
                                    End If

                                End If

                            End If

                        End If

                    Loop Until line Is Nothing
                End Using

                '/ throw exception if number of rows is incorrect
                If rowCount <> ROW_COUNT Then
                    ' lineNumber at this point is one past the file's last line, because the loop
                    ' has already made its final read.
                    Throw New Exception($"Incorrect number of rows. The gain lookup table file must contain excatly {ROW_COUNT} rows.")
                End If

                '/ If we made it this far, we have a valid lookup table file
                '/ otherwise, we would have thrown an exception at some point in the above routine

                _lutFileName = value
                ' lutSize comes from the number of distinct indices, not rowCount, so it can be
                ' below 128 after a load that passed the row check.
                lutSize = CUInt(newLutVga.Count)
                lutVga = newLutVga
                lutFe = newLutFe

            Catch ex As Exception
                ' Shows the line being processed, the file path and the exception text; the
                ' exception is not rethrown, so callers see a failed load only as an unchanged
                ' lutFileName and lutSize.
                Using New CenteredMessageBox(parent)
                    MessageBox.Show($"Exception in loading gain lookup table on line number {lineNumber}.{vbCrLf}{value}{vbCrLf}{ex.Message}")
                End Using
            End Try
        End Set
    End Property

End Class
