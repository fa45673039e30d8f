''' <summary>
''' Saves and reopens files through the main window's menus and toolbar, in plain and encrypted
''' variants. The tests preset each file dialog's FileName and then press its button. The encrypted
''' variants also pass through the password dialog, Form7, after the file dialog.
''' </summary>
Public Class FileTests

    <Fact>
    Public Sub SaveEncryptedOpensAgainOnlyWithItsPassword()
        InFolder(Sub(folder)
                     Dim main = Start()
                     Dim saved = Path.Combine(folder, "secret.txt")
                     main.TextBox1.Text = "Dear diary," & vbCrLf & "äöü"
                     main.SaveFileDialog2.FileName = saved
                     Answering(AddressOf main.SaveAsEncryptedToolStripMenuItem.PerformClick, Press("Save"), Password("pw"))
                     ' Only the absence of the plain word is checked, not any particular encrypted
                     ' form.
                     Assert.DoesNotContain("diary", File.ReadAllText(saved))

                     main.TextBox1.Text = "other"
                     ' Exactly two dialogs come up here, the save question and a file dialog that
                     ' is cancelled; a third would fail the test.
                     Answering(AddressOf main.ToolStripButton1.PerformClick, Press("Yes"), Press("Cancel"))
                     main.OpenFileDialog2.FileName = saved
                     ' A wrong password brings up the column 45 message and leaves the current
                     ' text in place.
                     Answering(AddressOf main.OpenEncryptedToolStripMenuItem.PerformClick, Press("No"), Press("Open"), Password("wrong"), Message(Column(main, 45)))
                     Assert.Equal("other", main.TextBox1.Text)
                     Answering(AddressOf main.OpenEncryptedToolStripMenuItem.PerformClick, Press("No"), Press("Open"), Password("pw"))
                     Assert.Equal("Dear diary," & vbCrLf & "äöü", main.TextBox1.Text)
                     ' A successful open puts the quoted file path into the title, and the CR LF
                     ' and umlauts survive the round trip.
                     Assert.Equal("crypTN - """ & saved & """", main.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub PasswordDialogThatIsNotConfirmedWritesNothingAndOpensEmpty()
        InFolder(Sub(folder)
                     Dim main = Start()
                     main.TextBox1.Text = "text"
                     main.SaveFileDialog2.FileName = Path.Combine(folder, "confirmed.txt")
                     Answering(AddressOf main.SpeichernToolStripButton.PerformClick, Press("Save"), Password("pw"))
                     Dim unconfirmed As New List(Of String)
                     ' Both ways of leaving Form7 unconfirmed are tried: its Cancel button and
                     ' closing the window.
                     For Each answer As Action(Of Form) In {Press("Cancel"), Sub(dialog) dialog.Close()}
                         Dim nowOpen As Action(Of Form) = Sub(dialog)
                                                              unconfirmed.Add(DirectCast(dialog, crypTN.Form7).TextBox1.Text)
                                                              DirectCast(dialog, crypTN.Form7).TextBox1.Text = "typed"
                                                              answer(dialog)
                                                          End Sub
                         ' The name is taken before the dialog opens, so the passes target 0.txt
                         ' and 1.txt; nowOpen adds to the list only afterwards.
                         main.SaveFileDialog2.FileName = Path.Combine(folder, unconfirmed.Count & ".txt")
                         Answering(AddressOf main.SpeichernToolStripButton.PerformClick, Press("Save"), nowOpen)
                     Next
                     ' Each showing starts empty, although "pw" and then "typed" were entered the
                     ' time before, and neither unconfirmed save leaves a file.
                     Assert.Equal({"", ""}, unconfirmed)
                     Assert.Equal({"confirmed.txt"}, Directory.GetFiles(folder, "*.txt").Select(AddressOf Path.GetFileName))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndOpenNonEncrypted()
        InFolder(Sub(folder)
                     Dim main = Start()
                     Dim saved = Path.Combine(folder, "plain.txt")
                     main.TextBox1.Text = "plain text"
                     main.SaveFileDialog1.FileName = saved
                     Answering(AddressOf main.ToolStripButton2.PerformClick, Press("Save"))
                     Assert.Equal("plain text", File.ReadAllText(saved))

                     main.TextBox1.Text = "other"
                     ' A save that is cancelled cancels the opening too.
                     Answering(AddressOf main.ÖffnenToolStripButton.PerformClick, Press("Yes"), Press("Cancel"))
                     main.OpenFileDialog1.FileName = saved
                     ' Answering No to saving goes straight on to the file dialog.
                     Answering(AddressOf main.OpenNonencryptedToolStripMenuItem.PerformClick, Press("No"), Press("Open"))
                     Assert.Equal("plain text", main.TextBox1.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub NewAsksToSaveFirst()
        InFolder(Sub(folder)
                     Dim main = Start()
                     main.TextBox1.Text = "draft"
                     ' Cancel at the save question stops New, and so does Yes followed by a
                     ' cancelled save dialog; the text is checked after both.
                     Answering(AddressOf main.NewToolStripMenuItem.PerformClick, Press("Cancel"))
                     Answering(AddressOf main.NewToolStripMenuItem.PerformClick, Press("Yes"), Press("Cancel"))
                     Assert.Equal("draft", main.TextBox1.Text)
                     main.SaveFileDialog1.FileName = Path.Combine(folder, "draft.txt")
                     ' Yes with a completed save writes "draft" to the preset path and then clears
                     ' the text.
                     Answering(AddressOf main.NewToolStripMenuItem.PerformClick, Press("Yes"), Press("Save"))
                     Assert.Equal("", main.TextBox1.Text)
                     Assert.Equal("draft", File.ReadAllText(main.SaveFileDialog1.FileName))
                     main.TextBox1.Text = "scrap"
                     Answering(AddressOf main.NeuToolStripButton.PerformClick, Press("No"))
                     Assert.Equal("", main.TextBox1.Text)
                     ' No clears the text without saving and resets the title to the unnamed file.
                     Assert.Equal("crypTN - ""Unnamed.txt""", main.Text)
                 End Sub)
    End Sub
End Class
