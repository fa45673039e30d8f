Imports System.Security.Cryptography
Imports System.IO
Public Class Form1
    Public Version As String = "1.1.0.2"
    ''' <summary>
    ''' Set from the third line of the decrypted languages file. That line is converted to Integer
    ''' implicitly, so a non-numeric line throws and sends startup into the error path of
    ''' crypTNReadLanguage.
    ''' </summary>
    Public StandardLanguage As Integer = 0
    ''' <summary>
    ''' This ListView is never placed on the form; it serves as the string table. Each item is one
    ''' language, in file order, and SubItems(n) holds that language's n-th entry line. Every
    ''' caption lookup in this class therefore has the form
    ''' StoreChars.Items(SelectedLanguage).SubItems(n).Text.
    ''' </summary>
    Public StoreChars As New ListView
    ''' <summary>
    ''' Integer fields, so these copy Form4's values once, when Form1 is created; later changes on
    ''' Form4 are not seen here.
    ''' </summary>
    Dim StartOfSelection As Integer = Form4.StartOfSelection
    Dim EndOfSelection As Integer = Form4.EndOfSelection
    ''' <summary>
    ''' Starts True, so Timer1_Tick exits the application after the language dialog unless this has
    ''' been set to False by the time that dialog returns.
    ''' </summary>
    Public ShouldCloseApplication As Boolean = True
    ''' <summary>
    ''' Index into StoreChars.Items for every caption lookup; it is read after the language dialog
    ''' closes and must be a valid item index by then, or every lookup throws.
    ''' </summary>
    Public SelectedLanguage As Integer

    ''' <summary>
    ''' Copies entries 0 to 16 of the selected language into the menu and toolbar captions; most
    ''' menu items share an entry with their toolbar button, for example Copy and its button both
    ''' read entry 7. It must run only after crypTNReadLanguage has filled StoreChars, and a
    ''' language with fewer than 17 entries throws an out-of-range error here.
    ''' </summary>
    Private Function crypTNMainCollectLanguages()
        'This fucntions collects the chars for main menu
        NewToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(0).Text
        NeuToolStripButton.Text = StoreChars.Items(SelectedLanguage).SubItems(0).Text
        OpenNonencryptedToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(1).Text
        ÖffnenToolStripButton.Text = StoreChars.Items(SelectedLanguage).SubItems(1).Text
        OpenEncryptedToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(2).Text
        ToolStripButton1.Text = StoreChars.Items(SelectedLanguage).SubItems(2).Text
        SaveAsEncryptedToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(4).Text
        ToolStripButton2.Text = StoreChars.Items(SelectedLanguage).SubItems(3).Text
        SaveAsNonencryptedToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(3).Text
        SpeichernToolStripButton.Text = StoreChars.Items(SelectedLanguage).SubItems(4).Text
        ExitToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(5).Text
        UndoToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(6).Text
        CopyToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(7).Text
        PasteToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(8).Text
        CutToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(9).Text
        AusschneidenToolStripButton.Text = StoreChars.Items(SelectedLanguage).SubItems(9).Text
        FindToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(10).Text
        UndoToolStripMenuItem1.Text = StoreChars.Items(SelectedLanguage).SubItems(6).Text
        CopyToolStripMenuItem1.Text = StoreChars.Items(SelectedLanguage).SubItems(7).Text
        KopierenToolStripButton.Text = StoreChars.Items(SelectedLanguage).SubItems(7).Text
        PasteToolStripMenuItem1.Text = StoreChars.Items(SelectedLanguage).SubItems(8).Text
        EinfügenToolStripButton.Text = StoreChars.Items(SelectedLanguage).SubItems(8).Text
        CutToolStripMenuItem1.Text = StoreChars.Items(SelectedLanguage).SubItems(9).Text
        SearchToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(10).Text
        GotoToolStripMenuItem1.Text = StoreChars.Items(SelectedLanguage).SubItems(11).Text
        SelectAllToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(12).Text
        AboutToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(13).Text
        FileToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(14).Text
        EditToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(15).Text
        HelpToolStripMenuItem.Text = StoreChars.Items(SelectedLanguage).SubItems(16).Text


    End Function

    ''' <summary>
    ''' Loads the language table at startup. It reads languages.cryp, decrypts its whole content,
    ''' then parses it line by line into StoreChars and into the language list of Form2. On success
    ''' it starts Timer1, which later shows the language dialog. On any failure it shows a fixed
    ''' English message, since no translated strings are available yet, and closes the form.
    ''' </summary>
    Public Function crypTNReadLanguage()
        Dim isrunning As Boolean = True
        Dim index As Integer = -1
        Dim subindex As Integer = 0
        Dim currentline As String
        Dim allLines As IO.StreamReader = Nothing
        Try
            'All lines of "languages.cryp" are read in
            allLines = New IO.StreamReader("languages.cryp")

            ' The file is stored in the same Base64 format that crypTNEnCrypt produces, so it is
            ' read back through crypTNDeCrypt. Changing any parameter of the cipher routines makes
            ' this file unreadable and sends startup into the Catch block.
            Dim decrypted As String = crypTNDeCrypt(allLines.ReadToEnd, "")
            Dim decryptedreader As New IO.StringReader(decrypted)
            ' The first two decrypted lines are skipped unread; the third holds the default
            ' language index.
            decryptedreader.ReadLine()
            decryptedreader.ReadLine()
            StandardLanguage = decryptedreader.ReadLine()

            'Every line will be scanned one by one
            While isrunning = True
                currentline = decryptedreader.ReadLine()

                ' At the end of the text ReadLine returns Nothing, and VB string comparison treats
                ' Nothing as equal to "". Both a blank line and the end of data therefore stop the
                ' loop, and anything after a first blank line is ignored.
                If currentline = "" Then
                    isrunning = False
                    'File Closing
                    allLines.Close()
                    Timer1.Start()



                ElseIf currentline.StartsWith("{") Then
                    ' Every { in the line is removed to get the name, which is added to StoreChars
                    ' and to the Form2 list in the same order. index and subindex then move to the
                    ' new language.
                    Dim langname As String = currentline.Replace("{", "")
                    'New Language will be listed followed by a { (e.g. {English)
                    StoreChars.Items.Add(langname)
                    Form2.ComboBox1.Items.Add(langname)
                    ' index starts at -1, so an entry line before the first { line addresses
                    ' Items(-1). That throws and lands in the Catch block.
                    index = index + 1
                    subindex = 0
                Else
                    'Add all Language-Entries to Listview (StoreChars)
                    StoreChars.Items(index).SubItems.Add(subindex).Text = currentline
                    StoreChars.Items(index).SubItems(subindex).Text = currentline
                    subindex = subindex + 1
                End If

            End While


        Catch
            'File was not found or could not be read. Show Error message, then close the window once it has loaded and so end the program
            If allLines IsNot Nothing Then allLines.Close()
            MessageBox.Show("Fatal error: Could not load the languages file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' BeginInvoke queues the Close, so it runs after the Load handler has returned rather
            ' than inside it.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End Try

    End Function
    Private Function crypTNAbout()
        'Shows the About-Screen (Form5)
        Form5.ShowDialog()
    End Function
    Private Function crypTNSelectAll()
        TextBox1.SelectAll()
    End Function
    Private Function crypTNUndo()
        TextBox1.Undo()
    End Function
    Private Function crypTNOpenSearchMenu()
        'Shows Search-Screen (Form4)
        Form4.ShowDialog()
    End Function
    Private Function crypTNOpenGotoMenu()
        'Shows Goto-Screen (Form3)
        Form3.ShowDialog()
    End Function
    Private Function crypTNCut()
        TextBox1.Cut()
    End Function
    ''' <summary>
    ''' Returns its argument unchanged; the callers ignore the result.
    ''' </summary>
    Private Function crypTNCopyToClipboard(ByVal crypTNTextToCopy As String) As String
        'Copies text (Selected Text in TextBox1) to Clipboard; with nothing selected the Clipboard stays as it is
        If crypTNTextToCopy <> "" Then Clipboard.SetText(crypTNTextToCopy)
        Return crypTNTextToCopy
    End Function
    ''' <summary>
    ''' Pastes at the caret of TextBox1, replacing any selection; it always returns Nothing.
    ''' </summary>
    Private Function crypTNPasteFromClipboard() As String
        TextBox1.Paste()
        Return Nothing
    End Function
    ''' <summary>
    ''' Entries 27 and 28 give the prompt's message and caption. DialogResult converts to
    ''' MsgBoxResult because both use the same values for Yes and No. No clears the text without
    ''' saving. Yes runs a plain-text save first and clears only if that save returns True. Cancel,
    ''' or closing the prompt, changes nothing. AndAlso keeps the save dialog from opening on No or
    ''' Cancel.
    ''' </summary>
    Private Function crypTNNewFile()
        'This function will check if the curent file was saved.
        Dim ResultCheckForSave As MsgBoxResult = MessageBox.Show(StoreChars.Items(SelectedLanguage).SubItems(27).Text, StoreChars.Items(SelectedLanguage).SubItems(28).Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If ResultCheckForSave = MsgBoxResult.No Then
            'All text is deleted
            TextBox1.Text = ""
            Me.Text = "crypTN - ""Unnamed.txt"""

        ElseIf ResultCheckForSave = MsgBoxResult.Yes AndAlso crypTNSaveNonEncrypted() Then
            'File was saved; a cancelled save cancels this as well
            'All text is deleted
            TextBox1.Text = ""
            Me.Text = "crypTN - ""Unnamed.txt"""
        End If
    End Function
    ''' <summary>
    ''' Uses the same save prompt as crypTNNewFile, then reads the chosen file as text into TextBox1
    ''' and shows its full path in the title. Entries 31 and 32 label the two filter choices, .txt
    ''' files and all files.
    ''' </summary>
    Private Function crypTNOpenNonEncrypted()
        'This function will check if the curent file was saved.
        Dim ResultCheckForSave As MsgBoxResult = MessageBox.Show(StoreChars.Items(SelectedLanguage).SubItems(27).Text, StoreChars.Items(SelectedLanguage).SubItems(28).Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If ResultCheckForSave = MsgBoxResult.No Then
            'Standard Filefilter for the OpenFileDialog
            OpenFileDialog1.Filter = StoreChars.Items(SelectedLanguage).SubItems(31).Text & "|*.txt|" & StoreChars.Items(SelectedLanguage).SubItems(32).Text & "|*.*"
            'The TextBox1 will be filled with the selected textfile-Content. 
            Try
                ' If the language has no entry 23, the index error is swallowed and the dialog
                ' keeps its current title.
                OpenFileDialog1.Title = StoreChars.Items(SelectedLanguage).SubItems(23).Text
            Catch ex As Exception

            End Try


            ' Cancelling the file dialog leaves the text and title untouched.
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
                Me.Text = "crypTN - """ & OpenFileDialog1.FileName & """"
            End If
        ElseIf ResultCheckForSave = MsgBoxResult.Yes AndAlso crypTNSaveNonEncrypted() Then
            'File was saved; a cancelled save cancels this as well
            'Standard Filefilter for the OpenFileDialog
            OpenFileDialog1.Filter = StoreChars.Items(SelectedLanguage).SubItems(31).Text & "|*.txt|" & StoreChars.Items(SelectedLanguage).SubItems(32).Text & "|*.*"
            'The TextBox1 will be filled with the selected textfile-Content.  
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
                Me.Text = "crypTN - """ & OpenFileDialog1.FileName & """"
            End If
        End If


    End Function
    ''' <summary>
    ''' Decrypting counterpart of crypTNOpenNonEncrypted. After the save prompt and the file choice,
    ''' Form7 asks for the password and the file's text is passed through crypTNDeCrypt. Filter
    ''' (entries 29, 30) and title (entry 24) are set before the branch, so both paths share them.
    ''' </summary>
    Public Function crypTNOpenEncrypted()
        'This function will check if the curent file was saved.
        Dim ResultCheckForSave As MsgBoxResult = MessageBox.Show(StoreChars.Items(SelectedLanguage).SubItems(27).Text, StoreChars.Items(SelectedLanguage).SubItems(28).Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        'Standard Filefilter for the OpenFileDialog
        OpenFileDialog2.Filter = StoreChars.Items(SelectedLanguage).SubItems(29).Text & "|*.txt|" & StoreChars.Items(SelectedLanguage).SubItems(30).Text & "|*.*"
        'The TextBox1 will be filled with the selected textfile-Content.
        Try
            OpenFileDialog2.Title = StoreChars.Items(SelectedLanguage).SubItems(24).Text
        Catch ex As Exception

        End Try

        If ResultCheckForSave = MsgBoxResult.No Then


            If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                'Password will be entered
                Form7.ShowDialog()
                ' The file is only read and decrypted if Form7 reports success; otherwise nothing
                ' changes.
                If Form7.Result = True Then
                    'Decryption starts
                    Try
                        ' The text box and title are assigned only after crypTNDeCrypt returns.
                        ' Invalid Base64, or a padding failure from a wrong password, therefore
                        ' throws before either changes, and the Catch shows entries 45 and 35 as
                        ' message and caption.
                        TextBox1.Text = crypTNDeCrypt(My.Computer.FileSystem.ReadAllText(OpenFileDialog2.FileName), Form7.Pass)
                        Me.Text = "crypTN - """ & OpenFileDialog2.FileName & """"
                    Catch ex As Exception
                        MessageBox.Show(StoreChars.Items(SelectedLanguage).SubItems(45).Text, StoreChars.Items(SelectedLanguage).SubItems(35).Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try


                End If
            End If
        ElseIf ResultCheckForSave = MsgBoxResult.Yes AndAlso crypTNSaveNonEncrypted() Then
            'File was saved; a cancelled save cancels this as well


            If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                'Password will be entered
                Form7.ShowDialog()
                If Form7.Result = True Then
                    'Decryption starts
                    Try
                        TextBox1.Text = crypTNDeCrypt(My.Computer.FileSystem.ReadAllText(OpenFileDialog2.FileName), Form7.Pass)
                        Me.Text = "crypTN - """ & OpenFileDialog2.FileName & """"
                    Catch ex As Exception
                        MessageBox.Show(StoreChars.Items(SelectedLanguage).SubItems(45).Text, StoreChars.Items(SelectedLanguage).SubItems(35).Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try


                End If
            End If

        End If
    End Function
    ''' <summary>
    ''' Returns True only when a file was written. On Cancel it reaches End Function without a
    ''' Return, so VB returns the Boolean default, False. That lets crypTNNewFile and both open
    ''' functions stop after a cancelled save. The filter uses entries 31 and 32, the title entry
    ''' 25.
    ''' </summary>
    Private Function crypTNSaveNonEncrypted() As Boolean
        'File will be saved
        SaveFileDialog1.Filter = StoreChars.Items(SelectedLanguage).SubItems(31).Text & "|*.txt|" & StoreChars.Items(SelectedLanguage).SubItems(32).Text & "|*.*"
        'SaveFile-Content will be the Text from TextBox1
        Try
            SaveFileDialog1.Title = StoreChars.Items(SelectedLanguage).SubItems(25).Text
        Catch ex As Exception

        End Try


        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The False argument overwrites an existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text, False)
            Me.Text = "crypTN - """ & SaveFileDialog1.FileName & """"
            Return True

        End If
    End Function
    ''' <summary>
    ''' Asks for a file (filter entries 29 and 30, title entry 26), then for a password through
    ''' Form7, and writes the Base64 output of crypTNEnCrypt. Cancelling either dialog writes
    ''' nothing. It returns no success flag, so the save-first prompts use crypTNSaveNonEncrypted
    ''' instead.
    ''' </summary>
    Public Function crypTNSaveEncrypted()
        'File will be saved
        SaveFileDialog2.Filter = StoreChars.Items(SelectedLanguage).SubItems(29).Text & "|*.txt|" & StoreChars.Items(SelectedLanguage).SubItems(30).Text & "|*.*"
        'SaveFile-Content will be the Text from TextBox1
        Try
            SaveFileDialog2.Title = StoreChars.Items(SelectedLanguage).SubItems(26).Text
        Catch ex As Exception

        End Try


        If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            'Password will be entered
            Form7.ShowDialog()
            ' Only after Form7 reports success is the text encrypted with Form7.Pass and written
            ' over the chosen file; the title then shows its path.
            If Form7.Result = True Then
                'Encryption starts
                My.Computer.FileSystem.WriteAllText(SaveFileDialog2.FileName, crypTNEnCrypt(TextBox1.Text, Form7.Pass), False)
                Me.Text = "crypTN - """ & SaveFileDialog2.FileName & """"


            End If
        End If
    End Function
    ''' <summary>
    ''' Encrypts text with a password in CBC mode. The password is stretched into a 256-bit key, the
    ''' UTF-8 bytes of the text are encrypted, and the result is returned as Base64 so it can be
    ''' stored as a text file. Salt, hash name, iteration count, IV and key size are all fixed here,
    ''' so the output depends only on plainText and key. Each must match crypTNDeCrypt exactly, or
    ''' saved files and languages.cryp can no longer be read.
    ''' </summary>
    Public Shared Function crypTNEnCrypt(ByVal plainText As String, _
                                ByVal key As String) As String
        ' Salt value
        Dim saltValue As String = "mySaltValue"

        'The hash algorithm
        Dim hashAlgorithm As String = "SHA1"

        'The iterations
        Dim passwordIterations As Integer = 2

        'Initialization vector, must be 16 byte long

        Dim initVector As String = "@1B2c3D4e5F6g7H8"

        ' Key length in bits
        Dim keySize As Integer = 256

        'Convert the initialization vector from ASCII string to byte array
        Dim initVectorBytes As Byte()
        ' The IV must be exactly 16 ASCII bytes to match the cipher's default 128-bit block size;
        ' a different length makes CreateEncryptor throw.
        initVectorBytes = System.Text.Encoding.ASCII.GetBytes(initVector)

        ' Convert salt value from ASCII string to byte array
        Dim saltValueBytes As Byte()
        saltValueBytes = System.Text.Encoding.ASCII.GetBytes(saltValue)

        ' UTF-8 keeps every character of the text box, so decryption must decode with UTF-8 as
        ' well.
        Dim plainTextBytes As Byte()
        'convert the plain text string into bytes
        plainTextBytes = System.Text.Encoding.UTF8.GetBytes(plainText)

        Dim DerivePwd As System.Security.Cryptography.PasswordDeriveBytes
        ' PasswordDeriveBytes hashes the password with the salt, using the named hash and
        ' iteration count, and yields a reproducible byte stream from which the key is taken.
        DerivePwd = New System.Security.Cryptography.PasswordDeriveBytes(key, _
                                        saltValueBytes, hashAlgorithm, _
                                        passwordIterations)
        ' keySize / 8 is 256 / 8 = 32, the number of key bytes requested. VB's / yields a Double,
        ' which is converted to Integer for GetBytes.
        Dim keyBytes As Byte()

        'Getting the key-size
        keyBytes = DerivePwd.GetBytes((keySize / 8))

        ' Only the mode is set; padding stays at the default PKCS7, so the output is a whole
        ' number of 16-byte blocks. Example: 5 UTF-8 bytes become one 16-byte block, which is 24
        ' Base64 characters. Exactly 16 bytes gain a full padding block and become 32 bytes, or 44
        ' characters.
        Dim symmetricKey As New System.Security.Cryptography.RijndaelManaged()
        symmetricKey.Mode = System.Security.Cryptography.CipherMode.CBC
        Dim encryptor As System.Security.Cryptography.ICryptoTransform
        encryptor = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)

        ' The crypto stream writes its encrypted output into this in-memory buffer.
        Dim memoryStream As New System.IO.MemoryStream()
        Dim cryptoStream As CryptoStream
        cryptoStream = New CryptoStream(memoryStream, _
                                        encryptor, _
                                        CryptoStreamMode.Write)

        'The PlainText will be encrypted

        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)

        'Encrypting data
        cryptoStream.FlushFinalBlock()

        'Convert the crypted data to an array of byte

        Dim cipherTextBytes As Byte()
        ' The preceding FlushFinalBlock must run before ToArray: it pads and encrypts the last
        ' partial block, and without it the buffer would lack the final block.
        cipherTextBytes = memoryStream.ToArray()

        'Close memoryStream and crypto-stream
        memoryStream.Close()
        cryptoStream.Close()

        'Convert crypted data to a string and return it
        Dim cipherText As String
        ' Base64 turns the arbitrary cipher bytes into plain characters, so the result survives
        ' WriteAllText and ReadAllText unchanged.
        cipherText = Convert.ToBase64String(cipherTextBytes)

        Return cipherText
    End Function

    ''' <summary>
    ''' Reverses crypTNEnCrypt. It decodes the Base64 text, derives the same 32-byte key from the
    ''' password with the same salt, hash and iterations, and decrypts in CBC mode with the same IV.
    ''' A string that is not Base64 throws FormatException, and a wrong key usually throws while the
    ''' padding is removed. Both callers catch these exceptions to report failure.
    ''' </summary>
    Public Shared Function crypTNDeCrypt(ByVal cipherText As String, _
                                    ByVal key As String) As String
        'Salt value
        Dim saltValue As String = "mySaltValue"


        'The hash algorithm
        Dim hashAlgorithm As String = "SHA1"

        'The iterations
        Dim passwordIterations As Integer = 2


        'Initialization vector, must be 16 byte long, begin and end with a character
        Dim initVector As String = "@1B2c3D4e5F6g7H8"


        ' Key length in bits
        Dim keySize As Integer = 256


        ' Convert the initialization vector from ASCII string to byte array
        Dim initVectorBytes As Byte()
        initVectorBytes = System.Text.Encoding.ASCII.GetBytes(initVector)


        ' Convert salt value from ASCII string to byte array
        Dim saltValueBytes As Byte()
        saltValueBytes = System.Text.Encoding.ASCII.GetBytes(saltValue)


        ' Convert crypted string to byte array
        Dim cipherTextBytes As Byte()
        ' This must be the exact inverse of the Base64 step in crypTNEnCrypt.
        cipherTextBytes = System.Convert.FromBase64String(cipherText)


        ' Derivate password, including hash algorithm and iterations
        Dim DerivePwd As System.Security.Cryptography.PasswordDeriveBytes
        DerivePwd = New System.Security.Cryptography.PasswordDeriveBytes(key, _
                                        saltValueBytes, _
                                        hashAlgorithm, _
                                        passwordIterations)

        'Key bytes
        Dim keyBytes As Byte()
        'Getting key-size
        keyBytes = DerivePwd.GetBytes((keySize / 8))

        'The string will be decrypted
        Dim symmetricKey As New System.Security.Cryptography.RijndaelManaged()
        symmetricKey.Mode = System.Security.Cryptography.CipherMode.CBC
        Dim decryptor As System.Security.Cryptography.ICryptoTransform
        ' Built from the same key bytes and IV as the encryptor; any difference gives wrong output
        ' or a padding exception.
        decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)
        Dim memoryStream As System.IO.MemoryStream
        memoryStream = New System.IO.MemoryStream(cipherTextBytes)
        Dim cryptoStream As CryptoStream
        cryptoStream = New CryptoStream(memoryStream, _
                                        decryptor, _
                                        CryptoStreamMode.Read)


        'The decrypted text will be sorted
        Dim plainTextBytes As Byte()
        ' Plaintext is never longer than the ciphertext, since padding only adds bytes, so a
        ' buffer of cipherTextBytes.Length bytes is large enough. Example: 32 cipher bytes give a
        ' 32-byte buffer, of which Read fills 16 for a 16-byte text.
        ReDim plainTextBytes(cipherTextBytes.Length - 1)

        'Start decrypting and returning the length of plain text
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, _
                                                              0, _
                                                              plainTextBytes.Length)


        memoryStream.Close()
        cryptoStream.Close()

        'The crypted bytes will be converted to a string
        Dim plainText As String
        ' Only the first decryptedByteCount bytes are decoded, so the unused zero tail of the
        ' buffer never reaches the string.
        plainText = System.Text.Encoding.UTF8.GetString(plainTextBytes, _
                                                 0, _
                                                 decryptedByteCount)

        Return plainText

    End Function

    ''' <summary>
    ''' Loading the language table comes first; the menus keep their designer captions until
    ''' Timer1_Tick applies the chosen language.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        crypTNReadLanguage()
    End Sub

    ''' <summary>
    ''' Runs once: the timer is stopped first so the dialog is not shown again on the next tick.
    ''' Because this runs from the timer, Form2 appears only after Load has returned.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' Form2 is modal, so the following lines run only after it closes, using
        ' ShouldCloseApplication and SelectedLanguage as they are at that moment.
        Form2.ShowDialog()
        If ShouldCloseApplication = True Then
            Application.Exit()
        End If
        ' Applies the selected language to the captions. StoreChars is filled by then, because the
        ' timer is only started after a successful parse.
        crypTNMainCollectLanguages()
    End Sub

    ''' <summary>
    ''' The toolbar button and the menu item route to the same function; the handler pairs below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub NeuToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles NeuToolStripButton.Click
        crypTNNewFile()
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click
        crypTNNewFile()
    End Sub


    Private Sub ÖffnenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ÖffnenToolStripButton.Click
        crypTNOpenNonEncrypted()
    End Sub

    Private Sub OpenNonencryptedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenNonencryptedToolStripMenuItem.Click
        crypTNOpenNonEncrypted()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        crypTNOpenEncrypted()
    End Sub

    Private Sub OpenEncryptedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenEncryptedToolStripMenuItem.Click
        crypTNOpenEncrypted()
    End Sub

    ''' <summary>
    ''' ToolStripButton2 saves plain text and SpeichernToolStripButton saves encrypted, matching the
    ''' two Save As menu items below.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        crypTNSaveNonEncrypted()
    End Sub

    Private Sub SpeichernToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SpeichernToolStripButton.Click
        crypTNSaveEncrypted()
    End Sub

    Private Sub SaveAsNonencryptedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsNonencryptedToolStripMenuItem.Click
        crypTNSaveNonEncrypted()
    End Sub

    Private Sub SaveAsEncryptedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsEncryptedToolStripMenuItem.Click
        crypTNSaveEncrypted()
    End Sub


    Private Sub KopierenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles KopierenToolStripButton.Click
        crypTNCopyToClipboard(TextBox1.SelectedText)
    End Sub


    Private Sub EinfügenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles EinfügenToolStripButton.Click
        crypTNPasteFromClipboard()
    End Sub


    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        crypTNCopyToClipboard(TextBox1.SelectedText)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        crypTNPasteFromClipboard()
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        crypTNCut()
    End Sub

    Private Sub GotoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GotoToolStripMenuItem.Click
        crypTNOpenGotoMenu()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        crypTNOpenSearchMenu()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        crypTNUndo()
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        crypTNUndo()
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        crypTNCopyToClipboard(TextBox1.SelectedText)
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        crypTNPasteFromClipboard()
    End Sub

    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        crypTNCut()
    End Sub

    Private Sub FindToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FindToolStripMenuItem.Click
        crypTNOpenSearchMenu()
    End Sub

    Private Sub GotoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles GotoToolStripMenuItem1.Click
        crypTNOpenGotoMenu()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        crypTNSelectAll()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Exits at once, without the save prompt that New and Open show.
        Application.Exit()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        crypTNAbout()
    End Sub

End Class
