Public Class recquest

    Private Sub recquest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MetroTextBox1.Text = My.Settings.recname
    End Sub

    ''' <summary>
    ''' Keeps the file name, starts the recording stream and puts the main window into recording
    ''' mode, the state that button2 leaves again. MyDownload closes this dialog once data arrives.
    ''' </summary>
    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MetroButton1.Click
        My.Settings.recname = MetroTextBox1.Text
        hauptfenster.Aufnahme()
        hauptfenster.MetroLabel1.Visible = True
        hauptfenster.button3.Visible = False
        hauptfenster.button2.Visible = True
    End Sub
End Class
