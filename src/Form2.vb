''' <summary>
''' Acts as a start screen. On load it points a shared folder path and the folder dialog at the
''' working directory. The user can build a prefix in txtPrefix by appending stamps. Start then
''' hides this form and shows Form1, and the other wired button ends the application.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Shared, so it can be read as Form2.cpath without a form instance. Load resets it to the
    ''' working directory.
    ''' </summary>
    Public Shared cpath As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FolderBrowserDialog1.ShowDialog()
        cpath = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(FolderBrowserDialog1.SelectedPath)
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The dialog and cpath start at the same folder, so they match until a folder is picked.
        FolderBrowserDialog1.SelectedPath = Environment.CurrentDirectory
        cpath = Environment.CurrentDirectory
    End Sub

    Private Sub Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start.Click
        ' Hide leaves this form's instance and its txtPrefix text in place while Form1 is shown.
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Application.Exit()
    End Sub

    Private Sub txtPrefix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrefix.TextChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Stamps append rather than replace, so clicks stack. An empty prefix followed by this
        ' button and then Button3 yields the date as yyyy-MM-dd, an underscore, the upper-cased
        ' user name and another underscore.
        txtPrefix.Text = txtPrefix.Text & DateTime.Now.ToString("yyyy-MM-dd") & "_"

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        txtPrefix.Text = txtPrefix.Text & Environment.UserName.ToUpper & "_"
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The machine name is appended unchanged, unlike the upper-cased user name stamp.
        txtPrefix.Text = txtPrefix.Text & My.Computer.Name & "_"

    End Sub
End Class
