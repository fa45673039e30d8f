''' <summary>
''' A settings window that loads its captions for the current language, saves a newly chosen
''' language into an encrypted file, and checks a web page for a newer version. On load it clears
''' leftover update files and fills every caption from Form1.StoreChars, using the row at
''' Form1.StandardLanguage. Saving decrypts languages.cryp, swaps the old language index for the
''' combo box index, re-encrypts the file and passes the choice back to Form1. The update check
''' scrapes a version string from the page and compares it with Form1.Version before offering Form6.
''' </summary>
Public Class Form2
    Private SaveLanguageFileText As String

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Application.Exit()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        SaveLanguageFileText = Form1.crypTNDeCrypt(My.Computer.FileSystem.ReadAllText("languages.cryp"), "")
        ' Replace turns both numbers into text and changes every occurrence of the old index in
        ' the decrypted content, not only the first.
        SaveLanguageFileText = SaveLanguageFileText.Replace(Form1.StandardLanguage, Me.ComboBox1.SelectedIndex)
        My.Computer.FileSystem.WriteAllText("languages.cryp", Form1.crypTNEnCrypt(SaveLanguageFileText, ""), False)
        Form1.ShouldCloseApplication = False
        Form1.SelectedLanguage = ComboBox1.SelectedIndex
        Me.Close()
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With user painting and double buffering, OnPaint alone draws the background, and it is
        ' redrawn on every resize.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)

        ' Removes leftovers of an earlier update. Any failure, such as a missing file or folder,
        ' is ignored so the form still loads.
        Try
            My.Computer.FileSystem.DeleteFile("temp\update.exe")
            My.Computer.FileSystem.DeleteFile("temp\path.txt")
            My.Computer.FileSystem.DeleteDirectory("temp", Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception

        End Try

        ' Columns 38 to 44 of the selected language row hold this form's captions.
        Me.Text = "crypTN - " & Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(38).Text
        Me.Label2.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(38).Text
        Me.Label3.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(39).Text
        Me.Label4.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(40).Text
        Me.Button1.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(41).Text
        Me.Label5.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(42).Text
        Me.Button3.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(43).Text
        Me.Button2.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(44).Text
        ' Assumes the combo box items are in the same order as the StoreChars rows.
        Me.ComboBox1.Text = Me.ComboBox1.Items(Form1.StandardLanguage)
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics

        ' The gradient runs top to bottom over the full form height, from lighter to darker grey.
        Dim LGB As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.FromArgb(50, 50, 50), Color.FromArgb(37, 37, 37))

        G.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim Browse As New System.Windows.Forms.WebBrowser
            Browse.ScriptErrorsSuppressed = True
            Dim HTML As String

            Browse.Navigate("http://www.updates.example/Updates.html")

            ' Busy-waits while pumping messages until the page finishes loading. There is no
            ' timeout.
            While Browse.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            End While

            HTML = Browse.DocumentText
            Browse.Dispose()
            ' 27 is the marker's length (17 plus 10), so Start is the first character after it. If
            ' the marker sits at 100, Start is 127, and an "</big>" at 132 gives Length 5.
            Dim Start As Integer = InStr(HTML, "Current Version: <big><big>") + 27
            Dim [End] As Integer = InStr(Start, HTML, "</big>")
            Dim Length As Integer = [End] - Start
            Dim NewestVersion As String = Mid$(HTML, Start, Length)

            ' This is an exact text comparison, so any difference counts as an update.
            If NewestVersion = Form1.Version Then
                MessageBox.Show("No updates yet.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If MessageBox.Show("Update located." & vbNewLine & vbNewLine & "Current Version: " & Form1.Version & vbNewLine & "Newest Version: " & NewestVersion & vbNewLine & vbNewLine & "Do you wish to update the current version?" & vbNewLine & "(If this text is shown up incorrectly, please press No and try again)", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Form6.ShowDialog()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Can't load the update: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
