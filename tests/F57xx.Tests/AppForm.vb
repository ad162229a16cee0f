''' <summary>
''' Starts Form1 as My.Application does, on the board stand-in, and reaches the parts of it that
''' are private: the chip driver and the handlers its controls are wired to.
''' </summary>
Module AppForm
    Function StartForm(serial As String, Optional chipAddress As String = Nothing, Optional chipId As String = Nothing) As F57xx.Form1
        ConnectBoard(serial, chipAddress, chipId)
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

    Function GainLut(form As F57xx.Form1) As F57xx.f57xx_GainLut
        Return DirectCast(GetType(F57xx.Form1).GetField("gainLut", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), F57xx.f57xx_GainLut)
    End Function

    ''' <summary>Calls a private handler of Form1, as a click on its control does.</summary>
    Sub Click(form As F57xx.Form1, handler As String)
        GetType(F57xx.Form1).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, {form, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Answers the next message box with the given button while action runs, and returns its text
    ''' (Nothing when none showed).
    ''' </summary>
    Function AnswerMessageBox(action As Action, Optional answer As DialogResult = DialogResult.OK) As String
        Return AnswerMessageBoxes(action, answer).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Answers the message boxes that action opens, one after another, with the given buttons
    ''' (OK for any beyond them), and returns the text of each, caption last.
    ''' </summary>
    Function AnswerMessageBoxes(action As Action, ParamArray answers As DialogResult()) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If answered.Contains(f) OrElse Not f.Modal Then Continue For
                                       answered.Add(f)
                                       texts.Add(MessageText(f))
                                       f.DialogResult = If(texts.Count <= answers.Length, answers(texts.Count - 1), DialogResult.OK)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Mono's message box draws its message rather than holding it in a control, so its text is
    ''' taken from the form's own string fields.
    ''' </summary>
    Function MessageText(f As Form) As String
        Dim parts As New List(Of String)
        Dim t As Type = f.GetType()
        While t IsNot Nothing AndAlso t IsNot GetType(Form)
            For Each field As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
                If field.FieldType Is GetType(String) Then parts.Add(CStr(field.GetValue(f)))
            Next
            t = t.BaseType
        End While
        parts.AddRange(f.Controls.Cast(Of Control).Select(Function(c) c.Text))
        parts.Add(f.Text)
        Return String.Join(vbLf, parts.Where(Function(p) Not String.IsNullOrEmpty(p)))
    End Function
End Module
