Imports System.Reflection

''' <summary>
''' Starts Form1 as My.Application does, on the board stand-in, and reaches the parts of it that
''' are private: the chip driver and the handlers its controls are wired to.
''' </summary>
Module AppForm
    Function StartForm(serial As String, Optional chipAddress As String = Nothing, Optional chipId As String = Nothing) As F57xx.Form1
        Environment.SetEnvironmentVariable("F57XX_BOARDS", serial)
        Environment.SetEnvironmentVariable("F57XX_CHIP_ADDRESS", chipAddress)
        Environment.SetEnvironmentVariable("F57XX_CHIP_ID", chipId)
        Dim form As New F57xx.Form1()
        form.Show()
        Pump()
        Return form
    End Function

    ''' <summary>Lets the form handle what is queued: paints, Invoke calls and due timer ticks.</summary>
    Sub Pump(Optional milliseconds As Integer = 50)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Function Dut(form As F57xx.Form1) As F57XX_DLL.f57xx
        Return DirectCast(GetType(F57xx.Form1).GetProperty("dut", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), F57XX_DLL.f57xx)
    End Function

    ''' <summary>Calls a private handler of Form1, as a click on its control does.</summary>
    Sub Click(form As F57xx.Form1, handler As String)
        GetType(F57xx.Form1).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, {form, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button while action runs, and returns its text.
    ''' </summary>
    Function AnswerMessageBox(action As Action, Optional answer As DialogResult = DialogResult.OK) As String
        Dim text As String = Nothing
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not before.Contains(f) AndAlso f.Modal Then
                                           timer.Stop()
                                           text = String.Join(vbLf, f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & vbLf & f.Text
                                           f.DialogResult = answer
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return text
    End Function
End Module
