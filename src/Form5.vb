''' <summary>
''' About box whose label joins a text from the selected language's row of Form1.StoreChars with
''' Form1.Version after a space; its one button only closes it.
''' </summary>
Public Class Form5

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics

        ' The brush spans the whole form height, from grey 50 at the top to 37 at the bottom, and
        ' is disposed right after the fill.
        Dim LGB As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.FromArgb(50, 50, 50), Color.FromArgb(37, 37, 37))

        G.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)

        ' Column 42 is the setup dialog's "The version of this copy of crypTN is".
        Me.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(13).Text
        Me.Label1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(42).Text & " " & Form1.Version
        Me.Button1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(34).Text
    End Sub
End Class
