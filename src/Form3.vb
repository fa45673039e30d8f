''' <summary>
''' Dialog that moves the caret in Form1's TextBox1 to the start of a chosen line, labelled with
''' text from the selected language's row of Form1.StoreChars. A failed jump shows an error and
''' keeps the dialog open; a successful jump closes it.
''' </summary>
Public Class Form3
    Private ShouldNotClose As Boolean = False

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Reset here so an earlier failure does not keep the dialog open after this attempt
        ' succeeds.
        ShouldNotClose = False
        Try
            ' NumericUpDown1 counts lines from 1 but the text box counts from 0, so an entry of 3
            ' targets line index 2.
            Form1.TextBox1.SelectionStart = Form1.TextBox1.GetFirstCharIndexFromLine(NumericUpDown1.Value - 1)
        Catch ex As Exception
            ' The error text comes from column 36 of the language row.
            MessageBox.Show("Error: " & Chr(34) & ex.Message & "." & Chr(34) & vbNewLine & vbNewLine & Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(36).Text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Keeps the dialog open so another line can be entered.
            ShouldNotClose = True

        End Try


        If ShouldNotClose = False Then
            Me.Close()
        End If
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics

        ' The gradient runs vertically over the whole form height, from lighter grey at the top to
        ' darker grey at the bottom.
        Dim LGB As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.FromArgb(50, 50, 50), Color.FromArgb(37, 37, 37))

        G.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' UserPaint lets OnPaint draw the background, and ResizeRedraw repaints the gradient when
        ' the form is resized.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)

        ' Column 11 serves as both the title and the Goto button caption.
        Me.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(11).Text
        ' Columns 21 and 22 hold the label text and the Close button caption.
        Me.Label1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(21).Text
        Me.Button1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(11).Text
        Me.Button2.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(22).Text
    End Sub
End Class
