''' <summary>
''' Checks the start-up path: reading languages.cryp, the setup dialog, and what choosing a
''' language, quitting or a missing file leave behind.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartReadsTheLanguagesAndShowsTheSetupDialog()
        InFolder(Sub(folder)
                     Dim listed As String() = Nothing
                     Dim main = Launch(Sub(setup)
                                           listed = DirectCast(setup, crypTN.Form2).ComboBox1.Items.Cast(Of String)().ToArray()
                                           ' Types "x" into the language box as the keyboard does (Mono takes the keys in its edit field, where the box has one).
                                           Dim box As Control = DirectCast(setup, crypTN.Form2).ComboBox1
                                           ' If the field holds Nothing, the box itself takes the
                                           ' keys.
                                           box = If(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box), box)
                                           ' &H102 is WM_CHAR; calling WndProc directly delivers
                                           ' the character at once, and the typing must not keep
                                           ' setup from starting with the standard language 0.
                                           GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {Windows.Forms.Message.Create(box.Handle, &H102, New IntPtr(AscW("x"c)), IntPtr.Zero)})
                                           Press("Start")(setup)
                                       End Sub)
                     Assert.Equal({"English", "German"}, listed)
                     Assert.Equal(0, main.StandardLanguage)
                     For Each row As ListViewItem In main.StoreChars.Items
                         ' Index 45 is the highest column the tests read, so every row must have
                         ' more subitems than that.
                         Assert.True(row.SubItems.Count > 45)
                     Next
                     Assert.Equal("File", main.FileToolStripMenuItem.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub StartWithGermanRewritesOnlyTheIndexAndTranslatesTheMenus()
        InFolder(Sub(folder)
                     Dim before = crypTN.Form1.crypTNDeCrypt(File.ReadAllText("languages.cryp"), "")
                     Dim main = Start(1)
                     Dim after = crypTN.Form1.crypTNDeCrypt(File.ReadAllText("languages.cryp"), "")
                     Dim lines = before.Split(ControlChars.Lf)
                     lines(2) = "1"
                     ' Starting in German must change only the third LF-separated line of the
                     ' decrypted file, to "1"; everything else stays as it was.
                     Assert.Equal(String.Join(ControlChars.Lf, lines), after)
                     Assert.Equal("Datei", main.FileToolStripMenuItem.Text)
                     Assert.Equal("Verschlüsselt speichern unter", main.SpeichernToolStripButton.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub QuitAtSetupEndsTheProgram()
        InFolder(Sub(folder)
                     ' Quitting at setup hides the main form.
                     Dim main = Launch(Press("Quit crypTN"))
                     Assert.False(main.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AMissingLanguagesFileIsReportedAndNoSetupFollows()
        InFolder(Sub(folder)
                     Dim main = Launch(Message("Fatal error: Could not load the languages file."))
                     ' Timer1 stays off, so the setup dialog never comes; Answering would fail on
                     ' it, having no answer left.
                     Assert.False(main.Timer1.Enabled)
                 End Sub, withLanguages:=False)
    End Sub
End Class
