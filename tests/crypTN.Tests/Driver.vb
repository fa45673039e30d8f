' Drives the program as its user does: its default forms on a thread of the test's own (they live per
' thread), in a temporary working folder, and each modal dialog answered in turn from a Windows Forms timer.
Friend Module Driver
    Friend ReadOnly Shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "languages.cryp")

    ' Runs body in a new working folder, which holds a copy of the shipped languages.cryp when withLanguages is set.
    Sub InFolder(body As Action(Of String), Optional withLanguages As Boolean = True)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        If withLanguages Then File.Copy(Shipped, Path.Combine(folder, "languages.cryp"))
        Dim failure As Exception = Nothing
        Dim runner As New Threading.Thread(
            Sub()
                Environment.CurrentDirectory = folder
                Try
                    body(folder)
                Catch ex As Exception
                    failure = ex
                Finally
                    ' Disposed here, as a form left to Mono's finalizer can crash the run.
                    For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                        f.Dispose()
                    Next
                    Dim forms = crypTN.My.MyProject.Forms
                    For Each p In forms.GetType().GetProperties().Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType))
                        p.SetValue(forms, Nothing)
                    Next
                End Try
            End Sub)
        runner.SetApartmentState(Threading.ApartmentState.STA)
        runner.Start()
        runner.Join()
        Directory.Delete(folder, True)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Runs job; every dialog that comes on top meanwhile gets the next answer. A dialog left without one is closed and fails the test.
    Sub Answering(job As Action, ParamArray answers As Action(Of Form)())
        Dim waiting As New Queue(Of Action(Of Form))(answers)
        Dim answered As Form = Nothing
        Dim failure As Exception = Nothing
        Dim deadline = DateTime.Now.AddSeconds(20)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If dialog Is Nothing Then Return
                If DateTime.Now > deadline Then
                    If failure Is Nothing Then failure = New TimeoutException("Still open: " & dialog.Text)
                    dialog.Close()
                    Return
                End If
                If dialog Is answered Then Return
                answered = dialog
                AddHandler dialog.VisibleChanged, Sub() answered = Nothing
                Dim answer = If(waiting.Count = 0, Sub(d) Throw New Exception("Unanswered dialog: " & d.Text), waiting.Dequeue())
                ' Answered from the message loop, not inside the tick, so that a dialog the answer opens gets its turn too.
                dialog.BeginInvoke(Sub()
                                       Try
                                           answer(dialog)
                                       Catch ex As Exception
                                           If failure Is Nothing Then failure = ex
                                           dialog.Close()
                                       End Try
                                   End Sub)
            End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Empty(waiting)
    End Sub

    ' Starts the program as its Sub Main does: Form1 loads, and Timer1 shows the setup dialog, which the answers handle.
    Function Launch(ParamArray answers As Action(Of Form)()) As crypTN.Form1
        Dim main = crypTN.My.MyProject.Forms.Form1
        Answering(Sub()
                      main.Show()
                      Dim deadline = DateTime.Now.AddSeconds(30)
                      While main.Timer1.Enabled AndAlso DateTime.Now < deadline
                          Application.DoEvents()
                      End While
                  End Sub, answers)
        Return main
    End Function

    ' Starts the program with the given language chosen at setup.
    Function Start(Optional language As Integer = 0) As crypTN.Form1
        Return Launch(Sub(setup)
                          DirectCast(setup, crypTN.Form2).ComboBox1.SelectedIndex = language
                          Press("Start")(setup)
                      End Sub)
    End Function

    ' An answer that clicks the dialog's button with that text.
    Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) Buttons(dialog).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Function

    ' An answer that types the password into Form7 and confirms it.
    Function Password(pass As String) As Action(Of Form)
        Return Sub(dialog)
                   DirectCast(dialog, crypTN.Form7).TextBox1.Text = pass
                   Press("OK")(dialog)
               End Sub
    End Function

    ' An answer that checks how a message box's text ends, then presses OK.
    Function Message(ending As String) As Action(Of Form)
        Return Sub(dialog)
                   ' Mono's message box draws its text itself and keeps it in this field.
                   Assert.EndsWith(ending, CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
                   Press("OK")(dialog)
               End Sub
    End Function

    Private Function Buttons(parent As Control) As IEnumerable(Of Button)
        Return parent.Controls.OfType(Of Button)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Buttons))
    End Function

    ' Column n of the row of the language in use.
    Function Column(main As crypTN.Form1, n As Integer) As String
        Return main.StoreChars.Items(main.SelectedLanguage).SubItems(n).Text
    End Function
End Module
