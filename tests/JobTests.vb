Public Class JobTests

    ' Job 1: the program starts, opens Form2 and keeps running.
    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim program As Process = Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "iCap.exe") & """")
        Try
            Assert.False(program.WaitForExit(5000))
        Finally
            program.Kill()
        End Try
    End Sub

    ' Jobs 1 and 2: Form2 loads with the working directory; each prefix button appends its part and "_", again on a second click.
    <Fact>
    Public Sub Form2LoadsWorkingDirectoryAndBuildsPrefix()
        Using start As New Form2
            start.Show()
            Assert.Equal(Environment.CurrentDirectory, Form2.cpath)
            start.txtPrefix.Text = "run_"
            start.Button1.PerformClick()
            start.Button3.PerformClick()
            start.Button4.PerformClick()
            start.Button1.PerformClick()
            Dim today As String = DateTime.Now.ToString("yyyy'-'MM'-'dd")
            Assert.Equal("run_" & today & "_" & Environment.UserName.ToUpper & "_" & Environment.MachineName & "_" & today & "_", start.txtPrefix.Text)
        End Using
    End Sub

    ' Jobs 3 and 5: Start hides Form2 and shows the default Form1; closing Form1 goes back, and Start again reuses it.
    <Fact>
    Public Sub StartShowsForm1AndCloseReturnsToForm2()
        Dim start As Form2 = Global.iCap.My.Forms.Form2
        start.Show()
        start.Start.PerformClick()
        Dim capture As Form1 = Global.iCap.My.Forms.Form1
        Assert.False(start.Visible)
        Assert.True(capture.Visible)
        capture.Close()
        Assert.False(capture.Visible)
        Assert.True(start.Visible)
        start.Start.PerformClick()
        Assert.Same(capture, Global.iCap.My.Forms.Form1)
        Assert.True(capture.Visible)
    End Sub

    ' Job 4: two captures save two PNGs of the screen without Form1 in cpath, the prefix numbered from 1, the first never overwritten.
    <Fact>
    Public Sub CaptureSavesNumberedScreenPngs()
        Dim start As Form2 = Global.iCap.My.Forms.Form2
        start.Show()
        Form2.cpath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(Form2.cpath)
        start.txtPrefix.Text = "shot_"
        start.Start.PerformClick()
        Dim capture As Form1 = Global.iCap.My.Forms.Form1
        Application.DoEvents()
        capture.Button1.PerformClick()
        capture.Button1.PerformClick()
        Dim corner As Point = capture.PointToScreen(New Point(3, 3))
        Dim saved As String() = Directory.GetFiles(Form2.cpath)
        Array.Sort(saved)
        Assert.Equal({Path.Combine(Form2.cpath, "shot_1.png"), Path.Combine(Form2.cpath, "shot_2.png")}, saved)
        For Each file As String In saved
            Using shot As New Bitmap(file)
                Assert.Equal(Screen.PrimaryScreen.Bounds.Size, shot.Size)
                Assert.NotEqual(capture.BackColor.ToArgb(), shot.GetPixel(corner.X, corner.Y).ToArgb())
            End Using
        Next
        Directory.Delete(Form2.cpath, True)
    End Sub

    ' Job 6: after a capture window was opened, Exit closes every form, so the program ends.
    <Fact>
    Public Sub ExitClosesEveryForm()
        Dim start As Form2 = Global.iCap.My.Forms.Form2
        start.Show()
        start.Start.PerformClick()
        Global.iCap.My.Forms.Form1.Close()
        start.Button2.PerformClick()
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub
End Class
