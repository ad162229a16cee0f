''' <summary>
''' Writes time-stamped plain-text entries into a RichTextBox, but only while its enable check box
''' is ticked. Entries may be added from any thread; they are written on the form's UI thread.
''' </summary>
Public Class logWindow

    ''' <summary>
    ''' What an addressed entry reports.
    ''' </summary>
    Public Enum readWriteEnum
        READ
        WRITE
        READ_ERROR
        WRITE_ERROR
    End Enum

    Private ReadOnly ownerForm As Form
    Private ReadOnly logBox As RichTextBox
    Private ReadOnly enableBox As CheckBox

    Public Sub New(ownerForm As Form, logBox As RichTextBox, enableBox As CheckBox)
        Me.ownerForm = ownerForm
        Me.logBox = logBox
        Me.enableBox = enableBox
    End Sub

    ''' <summary>
    ''' Adds one entry with no chip address, e.g. "12:00:01.250  3 USB Interface boards were
    ''' detected."
    ''' </summary>
    Public Sub AddLogEntry(message As String)
        WriteEntry(message)
    End Sub

    ''' <summary>
    ''' Adds a read or write of one field, e.g. "Chip 0  WRITE        TXVGA1_CTRL = 0x000F". A
    ''' numeric field is taken as a register address and shown in hex.
    ''' </summary>
    Public Sub AddAddressedLogEntry(readWrite As readWriteEnum, chipAddress As Integer, fieldName As Object, value As UInteger)
        WriteEntry(String.Format("Chip {0}  {1,-11}  {2} = 0x{3:X4}", chipAddress, readWrite, FieldText(fieldName), value))
    End Sub

    ''' <summary>
    ''' Adds a read or write of one field without a value, as for READ_ERROR and WRITE_ERROR.
    ''' </summary>
    Public Sub AddAddressedLogEntry(readWrite As readWriteEnum, chipAddress As Integer, fieldName As Object)
        WriteEntry(String.Format("Chip {0}  {1,-11}  {2}", chipAddress, readWrite, FieldText(fieldName)))
    End Sub

    ''' <summary>
    ''' Adds a free-text message for one chip, e.g. "Chip 0  Programming device with default values".
    ''' </summary>
    Public Sub AddAddressedLogEntry(chipAddress As Integer, message As String)
        WriteEntry(String.Format("Chip {0}  {1}", chipAddress, message))
    End Sub

    ''' <summary>
    ''' Logs that one chip's active gain was switched to a gain lookup table entry (local write).
    ''' </summary>
    Public Sub SetFastBeamLocalLogEntry(readWrite As readWriteEnum, chipAddress As Byte, sramAddress As Byte)
        WriteEntry(String.Format("Chip {0}  {1,-11}  Fast beam local: active gain LUT index = {2}", chipAddress, readWrite, sramAddress))
    End Sub

    ''' <summary>
    ''' Logs that every chip's active gain was switched to a gain lookup table entry (global write,
    ''' no chip address).
    ''' </summary>
    Public Sub SetFastBeamGlobalLogEntry(readWrite As readWriteEnum, sramAddress As Byte)
        WriteEntry(String.Format("All chips  {0,-11}  Fast beam global: active gain LUT index = {1}", readWrite, sramAddress))
    End Sub

    ''' <summary>
    ''' Logs that one gain lookup table entry was stored in a chip's table.
    ''' </summary>
    Public Sub AddFastBeamLocalLogEntry(readWrite As readWriteEnum, chipAddress As Integer, sramAddress As Byte)
        WriteEntry(String.Format("Chip {0}  {1,-11}  Fast beam local: gain LUT entry {2} stored", chipAddress, readWrite, sramAddress))
    End Sub

    ''' <summary>
    ''' Drops everything up to and including the first colon and trims the rest, so a message such
    ''' as "F57xx.vb:  Readback error ..." loses its source prefix. Text without a colon is
    ''' returned unchanged.
    ''' </summary>
    Public Function RemoveTextUpToColon(text As String) As String
        If text Is Nothing Then Return ""
        Dim colon As Integer = text.IndexOf(":"c)
        If colon < 0 Then Return text
        Return text.Substring(colon + 1).Trim()
    End Function

    ''' <summary>
    ''' Empties the log display.
    ''' </summary>
    Public Sub ClearLogDisplay()
        RunOnUiThread(Sub() logBox.Clear())
    End Sub

    ''' <summary>
    ''' Asks for a file name and writes the log text to it, one entry per line. Cancelling writes
    ''' nothing; a write failure is thrown to the caller.
    ''' </summary>
    Public Sub SaveLogFile()
        Using dialog As New SaveFileDialog()
            dialog.Title = "Save log"
            dialog.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
            dialog.DefaultExt = "txt"
            dialog.FileName = "log_" & DateTime.Now.ToString("yyyyMMdd_HHmmss") & ".txt"
            If dialog.ShowDialog(ownerForm) = DialogResult.OK Then
                System.IO.File.WriteAllLines(dialog.FileName, logBox.Lines)
            End If
        End Using
    End Sub

    Private Shared Function FieldText(fieldName As Object) As String
        If fieldName Is Nothing Then Return ""
        If TypeOf fieldName Is String Then Return CStr(fieldName)
        Return String.Format("0x{0:X2}", Convert.ToUInt32(fieldName))
    End Function

    ''' <summary>
    ''' The time stamp is taken when the entry is made, even if writing waits for the UI thread.
    ''' </summary>
    Private Sub WriteEntry(text As String)
        Dim line As String = DateTime.Now.ToString("HH:mm:ss.fff") & "  " & text & vbLf
        RunOnUiThread(Sub() AppendLine(line))
    End Sub

    Private Sub AppendLine(line As String)
        If enableBox IsNot Nothing AndAlso Not enableBox.Checked Then Return
        ' Oldest entries are dropped, whole lines at a time, to stay within MaxLength. A quarter of
        ' MaxLength at least goes at once, so a full log is not rewritten for every entry.
        Dim overflow As Integer = logBox.TextLength + line.Length - logBox.MaxLength
        If overflow > 0 Then
            Dim current As String = logBox.Text
            overflow = Math.Max(overflow, logBox.MaxLength \ 4)
            Dim cut As Integer = If(overflow >= current.Length, -1, current.IndexOf(ControlChars.Lf, overflow - 1))
            logBox.Text = If(cut < 0, "", current.Substring(cut + 1))
        End If
        logBox.AppendText(line)
        logBox.SelectionStart = logBox.TextLength
        logBox.ScrollToCaret()
    End Sub

    Private Sub RunOnUiThread(work As Action)
        If logBox Is Nothing OrElse logBox.IsDisposed Then Return
        If ownerForm IsNot Nothing AndAlso Not ownerForm.IsDisposed AndAlso ownerForm.InvokeRequired Then
            ownerForm.Invoke(work)
        Else
            work()
        End If
    End Sub

End Class
