''' <summary>
''' Exercises the editing menus and dialogs of the main window through Driver, each test in its own
''' folder after setup in the first language. Dialogs are answered in the order they appear.
''' Answering fails on any dialog left without an answer and on any answer left over, so each answer
''' list also fixes how many dialogs an action opens.
''' </summary>
Public Class EditTests

    <Fact>
    Public Sub CutPasteUndoAndSelectAllWorkOnTheText()
        InFolder(Sub(folder)
                     Dim main = Start()
                     main.TextBox1.Text = "hello world"
                     main.TextBox1.Select(0, 6)
                     main.CutToolStripMenuItem1.PerformClick()
                     Assert.Equal("world", main.TextBox1.Text)
                     main.TextBox1.Select(5, 0)
                     main.PasteToolStripMenuItem1.PerformClick()
                     ' Cutting "hello " leaves "world"; with the caret at 5, the end, pasting
                     ' appends the cut text, giving "worldhello ".
                     Assert.Equal("worldhello ", main.TextBox1.Text)
                     main.UndoToolStripMenuItem.PerformClick()
                     Assert.Equal("world", main.TextBox1.Text)
                     main.SelectAllToolStripMenuItem.PerformClick()
                     Assert.Equal("world", main.TextBox1.SelectedText)
                     main.CopyToolStripMenuItem1.PerformClick()
                     Assert.Equal("world", Clipboard.GetText())
                     main.TextBox1.Select(0, 0)
                     main.KopierenToolStripButton.PerformClick()
                     ' With nothing selected, the toolbar copy leaves the clipboard holding
                     ' "world" from the menu copy.
                     Assert.Equal("world", Clipboard.GetText())
                 End Sub)
    End Sub

    <Fact>
    Public Sub FindSelectsOneHitAfterTheOtherThenStartsFromTheTop()
        InFolder(Sub(folder)
                     Dim main = Start()
                     main.TextBox1.Text = "one two one"
                     Dim find As Action(Of Form) = Sub(dialog)
                                                       DirectCast(dialog, crypTN.Form4).TextBox1.Text = "one"
                                                       Press("Find next")(dialog)
                                                   End Sub
                     Dim hits As New List(Of Integer)
                     ' The Find fields persist between openings: the first two passes select 0 and
                     ' 8, the third misses from 11 and answers the column 19 message, and the same
                     ' search then starts over at 0.
                     For Each answers In {({find}), ({find}), ({find, Message(Column(main, 19)), find})}
                         Answering(AddressOf main.FindToolStripMenuItem.PerformClick, answers)
                         Assert.Equal(3, main.TextBox1.SelectionLength)
                         hits.Add(main.TextBox1.SelectionStart)
                     Next
                     Assert.Equal({0, 8, 0}, hits)
                 End Sub)
    End Sub

    <Fact>
    Public Sub GotoPutsTheCaretAtTheLineAndClosesAfterAWrongNumber()
        InFolder(Sub(folder)
                     Dim main = Start()
                     main.TextBox1.Text = "one" & vbCrLf & "two" & vbCrLf & "three"
                     Dim line = Function(number As Integer) As Action(Of Form)
                                    Return Sub(dialog)
                                               DirectCast(dialog, crypTN.Form3).NumericUpDown1.Value = number
                                               Press("Goto")(dialog)
                                           End Sub
                                End Function
                     Answering(AddressOf main.GotoToolStripMenuItem1.PerformClick, line(2))
                     Assert.Equal(5, main.TextBox1.SelectionStart)
                     main.TextBox1.Select(0, 0)
                     ' Ten is past the three lines, so the column 36 message comes before the
                     ' answer 3 puts the caret at 10, after "two" and its line break as well.
                     Answering(AddressOf main.GotoToolStripMenuItem.PerformClick, line(10), Message(Column(main, 36)), line(3))
                     Assert.Equal(10, main.TextBox1.SelectionStart)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndCloses()
        InFolder(Sub(folder)
                     Dim main = Start()
                     Dim shown As String = Nothing
                     Answering(AddressOf main.AboutToolStripMenuItem.PerformClick,
                               Sub(dialog)
                                   shown = DirectCast(dialog, crypTN.Form5).Label1.Text
                                   Press("OK")(dialog)
                               End Sub)
                     ' Form5 appends the version to its label, so finding main.Version in it is
                     ' enough.
                     Assert.Contains(main.Version, shown)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        InFolder(Sub(folder)
                     Dim main = Start()
                     main.ExitToolStripMenuItem.PerformClick()
                     ' Exit leaves the main form hidden, which is all the test can see of the
                     ' program ending.
                     Assert.False(main.Visible)
                 End Sub)
    End Sub
End Class
