Public Class einstellungen
    Private ReadOnly equalizer As New EqualizerClass
    ''' <summary>The stream that EQ_Init last gave its ten bands.</summary>
    Private equalizerStream As IntPtr

    Private Sub einstellungen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = If(My.Settings.theme = "blue", 0, 1)
        CheckBox1.Checked = My.Settings.aot = "true"
        CheckBox2.Checked = My.Settings.start <> "aus"
        MetroTrackbar1.Value = hauptfenster.Opacity * 100
        NumericUpDown1.Value = My.Settings.EQanzahl
        NumericUpDown2.Value = My.Settings.EQbreite
    End Sub

    ''' <summary>
    ''' Stores what Load and the spectrum read: the theme, always on top, the opacity (as Load
    ''' assigns it), the welcome dialog, and the spectrum's line width and gap.
    ''' </summary>
    Private Sub MetroButton1_Click(sender As Object, e As EventArgs) Handles MetroButton1.Click
        My.Settings.theme = If(ComboBox1.SelectedIndex = 0, "blue", "red")
        My.Settings.aot = If(CheckBox1.Checked, "true", "false")
        My.Settings.start = If(CheckBox2.Checked, "an", "aus")
        My.Settings.transparenz = CStr(MetroTrackbar1.Value / 100)
        My.Settings.EQanzahl = CStr(NumericUpDown1.Value)
        My.Settings.EQbreite = CStr(NumericUpDown2.Value)
        My.Settings.Save()
        Close()
    End Sub

    ''' <summary>
    ''' Applies the ten band sliders to the playing stream. EQ_Init runs once for each new stream,
    ''' before EQ_Load; a second run on the same stream would stack a second set of bands.
    ''' </summary>
    Private Sub Band_Scroll(sender As Object, e As EventArgs) Handles Band0.Scroll, Band1.Scroll, Band2.Scroll, Band3.Scroll, Band4.Scroll, Band5.Scroll, Band6.Scroll, Band7.Scroll, Band8.Scroll, Band9.Scroll
        If equalizerStream <> hauptfenster.stream Then
            equalizer.EQ_Init()
            equalizerStream = hauptfenster.stream
        End If
        Dim bands = {Band0, Band1, Band2, Band3, Band4, Band5, Band6, Band7, Band8, Band9}
        For i = 0 To 9
            equalizer.Band(i) = bands(i).Value
        Next
        equalizer.EQ_Load()
    End Sub

    ''' <summary>Closing only hides the window, so the equalizer keeps its bands and its stream.</summary>
    Private Sub einstellungen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
