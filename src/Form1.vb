Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hide first, so the capture window is not in the picture.
        Me.Hide()
        Application.DoEvents()
        Dim area As Rectangle = Screen.PrimaryScreen.Bounds
        Dim shot As New Bitmap(area.Width, area.Height)
        Dim g As Graphics = Graphics.FromImage(shot)
        g.CopyFromScreen(area.Location, Point.Empty, area.Size)
        g.Dispose()
        ' The first free number from 1, so an existing file is never overwritten.
        Dim n As Integer = 0
        Dim file As String
        Do
            n += 1
            file = IO.Path.Combine(Form2.cpath, Form2.txtPrefix.Text & n & ".png")
        Loop While IO.File.Exists(file)
        shot.Save(file, Imaging.ImageFormat.Png)
        shot.Dispose()
        Me.Show()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The user's close only hides Form1 and goes back to Form2; Exit closes it for good.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            Form2.Show()
        End If
    End Sub
End Class
