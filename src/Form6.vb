Public Class Form6

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics

        Dim LGB As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.FromArgb(50, 50, 50), Color.FromArgb(37, 37, 37))

        G.FillRectangle(LGB, Me.ClientRectangle)
        LGB.Dispose()
    End Sub

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)

        ' Opened from the setup dialog, so the texts come from the standard language as there.
        Me.Text = "crypTN - " & Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(37).Text
        Me.Label2.Text = Form1.StoreChars.Items(Form1.StandardLanguage).SubItems.Item(37).Text
    End Sub

    Private Sub Form6_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The updater is told where this program is; Form2 deletes both files at the next start.
        Try
            Me.Refresh()
            My.Computer.FileSystem.CreateDirectory("temp")
            My.Computer.Network.DownloadFile("http://www.updates.example/update.exe", "temp\update.exe")
            My.Computer.FileSystem.WriteAllText("temp\path.txt", Application.ExecutablePath, False)
            Process.Start("temp\update.exe")
            Application.Exit()
        Catch ex As Exception
            MessageBox.Show("Can't load the update: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub
End Class
