''' <summary>
''' Finds the typed text in the main window's TextBox1, selects the hit there and closes.
''' StartOfSelection and EndOfSelection keep their values between presses and between showings, so
''' each search resumes after the last hit. A miss resets both to zero, reports it with column 19 of
''' the selected language, and leaves the dialog open for a search from the top.
''' </summary>
Public Class Form4
    Public StartOfSelection As Integer = 0
    Public EndOfSelection As Integer = 0

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The search goes on behind the last hit; InStr counts from 1, the TextBox from 0.
        StartOfSelection = InStr(EndOfSelection + 1, Form1.TextBox1.Text, TextBox1.Text) - 1
        ' For "one" in "one two one": from 0, InStr finds position 1, giving 0 to 3. From 3 it
        ' starts at 4 and finds 9, giving 8 to 11. From 11 it starts at 12, returns 0, and lands
        ' here.
        If StartOfSelection < 0 Then
            ' No further hit: the next search starts from the top again.
            StartOfSelection = 0
            EndOfSelection = 0
            MessageBox.Show(Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(19).Text, Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(10).Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            EndOfSelection = StartOfSelection + TextBox1.Text.Length
            Form1.TextBox1.Select(StartOfSelection, TextBox1.Text.Length)
            Form1.TextBox1.ScrollToCaret()
            ' Closed like the Goto dialog, so that the hit shows in the main window.
            Me.Close()
        End If
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics

        Dim LGB As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.FromArgb(50, 50, 50), Color.FromArgb(37, 37, 37))

        G.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)

        Me.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(10).Text
        Me.Label1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(17).Text
        Me.Button1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(18).Text
        Me.Button2.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(22).Text
    End Sub
End Class
