''' <summary>
''' Small form with a link that opens a web page in the default browser and a button that stores
''' "aus" in the start setting, then closes.
''' </summary>
Public Class Form1

    Private Sub MetroLinkLabel1_Click(sender As Object, e As EventArgs) Handles MetroLinkLabel1.Click
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
    End Sub

    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MetroButton1.Click
        My.Settings.start = "aus"
        Me.Close()
    End Sub
End Class
