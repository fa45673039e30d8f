''' <summary>
''' Password dialog whose outcome lives in two public fields: OK stores the typed text in Pass and
''' sets Result, while Cancel or closing the window leave Result False. VisibleChanged clears the
''' box and Result whenever the dialog appears, so a caller can go by Result alone.
''' </summary>
Public Class Form7
    Public Result As Boolean = False
    Public Pass As String

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Pass = TextBox1.Text
        ' Pass is never cleared, so after a Cancel it may still hold an earlier password; it is
        ' current only while Result is True.
        Result = True
        Me.Close()
    End Sub

    Private Sub Form7_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' The same dialog is shown for every file, so it opens empty and unconfirmed each time.
        If Me.Visible Then
            TextBox1.Text = ""
            Result = False
        End If
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics

        Dim LGB As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.FromArgb(50, 50, 50), Color.FromArgb(37, 37, 37))

        G.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub

    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)

        Me.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(20).Text
        Me.Label1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(33).Text
        Me.Button1.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(34).Text
        Me.Button2.Text = Form1.StoreChars.Items(Form1.SelectedLanguage).SubItems.Item(22).Text
    End Sub
End Class
