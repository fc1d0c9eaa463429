' Main window of an internet radio player that plays channels through the BASS audio library,
' draws a live spectrum of the playing channel and can record a channel to an MP3 file. Load
' checks the Windows version, applies theme and window settings from My.Settings, initializes the
' output device and fills both channel lists from Senderliste.txt. The play handlers share the
' single stream handle: they halt and restart BASS output, build a URL from the chosen channel
' name, create and play a URL stream and reapply the trackbar volume. timer_visualeq then draws
' the spectrum from that same handle. Aufnahme starts a stream with MyDownload as its download
' callback, so the raw stream bytes are written to fs.
Imports System.Runtime.InteropServices
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.IO.File
Imports System.IO

Public Class hauptfenster
    ''' <summary>
    ''' Renderer from Un4seen.Bass.Misc, kept for the form's lifetime and reused by every tick of
    ''' timer_visualeq to turn the current channel into a spectrum image.
    ''' </summary>
    Public Spectrum As Visuals = New Visuals
    ''' <summary>
    ''' Handle of the current BASS channel, replaced whenever a new URL stream is created; volume
    ''' changes and spectrum drawing always act on whatever handle it holds at that moment.
    ''' </summary>
    Public stream As IntPtr
    Public peak As Single() = New Single(2) {}
    Public fx As Integer() = New Integer(19) {}
    ''' <summary>
    ''' Recording file; Nothing until MyDownload receives its first block, and set back to Nothing
    ''' when the download ends, so a non-Nothing value means a recording is open.
    ''' </summary>
    Public fs As FileStream = Nothing
    ''' <summary>
    ''' Held in a field so the delegate stays referenced while native code calls it; a delegate
    ''' passed only as a local could be garbage collected during the download.
    ''' </summary>
    Public myDownloadProc As DOWNLOADPROC
    ''' <summary>
    ''' Managed buffer that MyDownload reuses for each downloaded block; it is replaced only when a
    ''' larger block arrives.
    ''' </summary>
    Public data As Byte()
	
	''' <summary>
	''' Sequential layout keeps the four Int32 fields in declaration order, so the structure matches
	''' the margins structure the DWM function expects.
	''' </summary>
	<StructLayout(LayoutKind.Sequential)> _
Public Structure MARGINS
    Public LeftWidth, RightWidth, TopHeight, BottomHeight As Int32
End Structure
''' <summary>
''' Desktop Window Manager call that extends the window frame into the client area by the given
''' margins; DWM exists only from Windows version 6 on, the same limit Load enforces.
''' </summary>
<DllImport("dwmapi.dll")> _
Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Int32
End Function



    ''' <summary>
    ''' Negated cursor position inside the form at mouse-down. For example, a press at (30, 10) with
    ''' the cursor at screen (500, 300) moves the form to (470, 290), so the grabbed point stays
    ''' under the cursor.
    ''' </summary>
    Private mouseOffset As Point


    Dim image As Bitmap

    Private Sub hauptfenster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A major version below 6 means XP or older; the program exits before any settings are
        ' applied or BASS is initialized.
        If System.Environment.OSVersion.Version.Major < 6 Then
            MsgBox("Dieses Programm ist nicht mit Windows XP oder älter kompatibel")
            Application.Exit()
            Exit Sub
        End If


        ' Only the exact value "aus" suppresses Form1; any other value, including an empty one,
        ' shows it.
        If My.Settings.start = "aus" Then

        Else
            Form1.Show()

        End If

        ' Any theme other than "blue" falls through to the red images; timer_visualeq_Tick uses
        ' the same test to pick its colors.
        If My.Settings.theme = "blue" Then
            stopbtn.BackgroundImage = My.Resources.pause
            playbtn.BackgroundImage = My.Resources.play
            Me.BackgroundImage = My.Resources.blue
        Else
            stopbtn.BackgroundImage = My.Resources.reedpause_final
            playbtn.BackgroundImage = My.Resources.red_play_final
            Me.BackgroundImage = My.Resources.red

        End If


        BassNet.Registration("radio.user@example.com", "YOUR_REGISTRATION_KEY")
        ' File.Copy without overwrite throws when the target already exists or cannot be written;
        ' the empty Catch swallows this, so Load continues either way.
        Try
            Copy(Application.StartupPath + "\bass.dll", "C:\Windows\System32\bass.dll")
        Catch
        End Try
        ' Device -1 is the default output at 44100 Hz; this must happen before any stream is
        ' created.
        Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_CPSPEAKERS, IntPtr.Zero, Guid.Empty)

        ' The file is read relative to the working directory, with one channel name per line; the
        ' same names go into the main and the tray lists.
        ComboBox2.Items.AddRange(ReadAllLines("Senderliste.txt"))
        ToolStripComboBox1.Items.AddRange(ReadAllLines("Senderliste.txt"))

        If My.Settings.aot = "true" Then
            Me.TopMost = True

        End If

        ' The transparenz setting is used directly as form opacity, where 1 is fully opaque.
        Opacity = My.Settings.transparenz

        ' At start only the play button is visible; the handlers keep playbtn and stopbtn swapped
        ' from then on.
        stopbtn.Visible = False
        button2.Visible = False
    End Sub
    Private Sub Me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        mouseOffset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Only a left-button drag moves the form; mouseOffset comes from the last MouseDown.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub MetroTrackbar1_scroll(sender As Object, e As System.EventArgs) Handles MetroTrackbar1.Scroll

        ' The trackbar value divided by 100 becomes the BASS volume, so 75 gives 0.75; it affects
        ' only the current stream, which is why every play handler sets it again after creating a
        ' stream.
        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs)
        playbtn.Visible = False
        stopbtn.Visible = True

        ' Halting and restarting the output stops the previous channel before the new URL stream
        ' is opened.
        Bass.BASS_Stop()
        Bass.BASS_Start()
        stream = Bass.BASS_StreamCreateURL("http://" + ComboBox2.Text + ".Rautemusik.fm", 0, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, IntPtr.Zero)
        Bass.BASS_ChannelPlay(stream, False)

        timer_visualeq.Start()

        ' Set after creation because a new stream starts at its default volume, not at the
        ' trackbar's value.
        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs)
        sender_waehlen.Text = "Bitte Sender wählen"
        playbtn.Visible = True
        stream = Bass.BASS_Stop()
        PictureBox3.Visible = False
    End Sub

    ''' <summary>
    ''' Download callback for the recording stream, on the audio library's own thread. It opens the
    ''' target file on the first call, named from the recname setting that recquest keeps plus ".mp3",
    ''' closes recquest on the form's thread, and appends each block of raw stream data to it.
    ''' </summary>
    Private Sub MyDownload(ByVal buffer As IntPtr, ByVal length As Integer, ByVal user As IntPtr)
        If fs Is Nothing Then
            fs = System.IO.File.OpenWrite(My.Settings.recname + ".mp3")
            BeginInvoke(New MethodInvoker(Sub() recquest.Close()))
        End If
        ' A zero buffer marks the end of the download, so the file is flushed and closed instead
        ' of written, and fs is cleared so that the next recording opens its own file.
        If buffer = IntPtr.Zero Then
            fs.Flush()
            fs.Close()
            fs = Nothing
        Else
            ' New Byte(length) allocates length + 1 elements, and the buffer only grows: a first
            ' block of 4096 gives 4097 bytes, and a later block of 2048 reuses it.
            If data Is Nothing OrElse data.Length < length Then
                data = New Byte(length) {}
            End If
            ' Exactly length bytes are copied and written, so the unused tail of a larger buffer
            ' never reaches the file.
            Marshal.Copy(buffer, data, 0, length)
            fs.Write(data, 0, length)
        End If

    End Sub

    Private Sub StopToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StopToolStripMenuItem.Click
        sender_waehlen.Text = "Bitte Sender wählen"
        playbtn.Visible = True

        stream = Bass.BASS_Stop()

    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        playbtn.Visible = True
    End Sub

    ''' <summary>
    ''' Restores the window from the tray icon: taskbar entry, visibility and normal size.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.ShowInTaskbar = True
        Me.Show()
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub SendeplanToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/")
    End Sub

    Private Sub SendeplanToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/radio/sendeplan/main")
    End Sub


    Private Sub PlaylistToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/radio/playlist/main/")
    End Sub

    Private Sub GrußWunschboxToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/radio/gruss/main/")
    End Sub

    Private Sub EinstellungenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        einstellungen.Show()


    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        einstellungen.Show()
    End Sub

    Private Sub notify_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles notify.Opening


    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As System.Object, e As System.EventArgs)
        einstellungen.Show()

    End Sub

    Private Sub HomepageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://rautemusik.fm")

    End Sub

    Private Sub TracklisteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/radio/playlist/main/")

    End Sub

    Private Sub GrußWunschboxToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/radio/gruss/main/")

    End Sub

    Private Sub Timer_Tick()
 End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")

    End Sub

    Sub Aufnahme()

        ' BASS is initialized again here before the recording stream is created.
        Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_CPSPEAKERS, IntPtr.Zero, Guid.Empty)
        myDownloadProc = New DOWNLOADPROC(AddressOf MyDownload)
        ' The "-high" host suffix selects the same channel address the play button uses.
        Dim url As String = "http://" + ComboBox2.Text + "-high.rautemusik.fm"
        ' Passing myDownloadProc makes BASS hand every downloaded block to MyDownload while the
        ' stream also plays.
        stream = Bass.BASS_StreamCreateURL(url, 0, BASSFlag.BASS_STREAM_AUTOFREE, myDownloadProc, IntPtr.Zero)
        ' Restart True plays the new channel from its beginning.
        Bass.BASS_ChannelPlay(stream, True)
        playbtn.Visible = False
        stopbtn.Visible = True
        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)
        sender_waehlen.Text = ComboBox2.Text
        ' PictureBox3 is shown while this stream runs; the stop handlers hide it again.
        PictureBox3.Visible = True
    End Sub

    Private Sub PictureBox1_Click_2(sender As System.Object, e As System.EventArgs)

        MetroLabel1.Visible = False
        button3.Visible = True
        button2.Visible = False
        stream = Bass.BASS_Stop()
        PictureBox3.Visible = False
    End Sub

    Private Sub PictureBox1_Click_1(sender As System.Object, e As System.EventArgs)
        recquest.Show()
    End Sub

    Private Sub timer_visualeq_Tick(sender As System.Object, e As System.EventArgs) Handles timer_visualeq.Tick
        ' The colors follow the theme, and the EQanzahl and EQbreite settings are passed on to the
        ' renderer, so changes in settings take effect on the next tick.
        If My.Settings.theme = "blue" Then
            visualeq.Image = Spectrum.CreateSpectrumLine(stream, visualeq.Width, visualeq.Height, Color.DodgerBlue, Color.CornflowerBlue, Color.White, My.Settings.EQanzahl, My.Settings.EQbreite, False, True, True)

        Else
            visualeq.Image = Spectrum.CreateSpectrumLine(stream, visualeq.Width, visualeq.Height, Color.Red, Color.Red, Color.White, My.Settings.EQanzahl, My.Settings.EQbreite, False, True, True)

        End If


    End Sub

    Private Sub clear_Tick(sender As System.Object, e As System.EventArgs) Handles clear.Tick
        ' Each spectrum tick assigns a new image to visualeq; this timer forces a full collection
        ' on its own interval.
        GC.Collect()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem7.Click

        ' Output is halted and restarted without a new channel, so nothing plays while recquest is
        ' shown.
        stream = Bass.BASS_Stop()
        stream = Bass.BASS_Start()




        recquest.Show()

    End Sub

    Private Sub ChartsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/musik/charts/")

    End Sub

    Private Sub ChatToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        System.Diagnostics.Process.Start("http://www.rautemusik.fm/community/chat/")

    End Sub


    Private Sub BeendenToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub menue_Click(sender As System.Object, e As System.EventArgs) Handles menue.Click
        einstellungen.Show()

    End Sub

    Private Sub PlayToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        ' The tray choice is copied to the main combo box so both show the same channel. Its
        ' selection handler resets the buttons, so this comes before they are switched.
        ComboBox2.Text = ToolStripComboBox1.Text
        playbtn.Visible = False
        stopbtn.Visible = True

        Bass.BASS_Stop()
        Bass.BASS_Start()
        ' The URL comes from the tray box itself, with the "-high" suffix, not from ComboBox2.
        stream = Bass.BASS_StreamCreateURL("http://" + ToolStripComboBox1.Text + "-high.Rautemusik.fm", 0, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, IntPtr.Zero)
        Bass.BASS_ChannelPlay(stream, False)

        timer_visualeq.Start()

        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)
    End Sub

    Private Sub stopbtn_Click(sender As System.Object, e As System.EventArgs)
        sender_waehlen.Text = "Bitte Sender wählen"
        playbtn.Visible = True

        stream = Bass.BASS_Stop()
        PictureBox3.Visible = False
        stopbtn.Visible = False
    End Sub

    Private Sub playbtn_Click(sender As System.Object, e As System.EventArgs)
        stopbtn.Visible = True
        playbtn.Visible = False
        Bass.BASS_Stop()
        Bass.BASS_Start()

        stream = Bass.BASS_StreamCreateURL("http://" + ComboBox2.Text + "-high.Rautemusik.fm", 0, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, IntPtr.Zero)
        Bass.BASS_ChannelPlay(stream, False)

        timer_visualeq.Start()
        ' The label text is joined without spaces around the channel name.
        sender_waehlen.Text = "Der Rautemusik" + ComboBox2.Text + "Stream!"

        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)
    End Sub

    Private Sub Button1_Click_2(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click_3(sender As System.Object, e As System.EventArgs) Handles playbtn.Click

        ' Handler for playbtn: it swaps the buttons, shows the channel name and then runs the same
        ' halt, create, play and volume sequence as the other play handlers.
        stopbtn.Visible = True
        playbtn.Visible = False
        sender_waehlen.Text = "Es läuft:  " + ComboBox2.Text
        Bass.BASS_Stop()
        Bass.BASS_Start()

        stream = Bass.BASS_StreamCreateURL("http://" + ComboBox2.Text + "-high.Rautemusik.fm", 0, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, IntPtr.Zero)
        Bass.BASS_ChannelPlay(stream, False)

        timer_visualeq.Start()

        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)

    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles stopbtn.Click
        ' Handler for stopbtn: the label and buttons go back to the idle state, and PictureBox3
        ' and MetroLabel1 are hidden.
        sender_waehlen.Text = "Bitte Sender wählen"
        playbtn.Visible = True

        stream = Bass.BASS_Stop()
        PictureBox3.Visible = False
        stopbtn.Visible = False
        MetroLabel1.Visible = False

    End Sub

    Private Sub PictureBox1_Click_4(sender As System.Object, e As System.EventArgs) Handles button3.Click
        ' Output is halted and restarted without a channel, the form returns to the idle state,
        ' and then recquest is shown.
        stream = Bass.BASS_Stop()
        stream = Bass.BASS_Start()
        sender_waehlen.Text = "Bitte Sender wählen"

        playbtn.Visible = True

        PictureBox3.Visible = False
        stopbtn.Visible = False

        recquest.Show()
    End Sub

    Private Sub PictureBox1_Click_5(sender As System.Object, e As System.EventArgs) Handles button2.Click

        ' button2 hides itself, shows button3 and then starts normal playback of the ComboBox2
        ' channel, so stream is replaced again by the new URL stream.
        MetroLabel1.Visible = False
        button3.Visible = True
        button2.Visible = False
        stream = Bass.BASS_Stop()
        PictureBox3.Visible = False

        stopbtn.Visible = True
        playbtn.Visible = False
        Bass.BASS_Stop()
        Bass.BASS_Start()

        stream = Bass.BASS_StreamCreateURL("http://" + ComboBox2.Text + "-high.Rautemusik.fm", 0, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, IntPtr.Zero)
        Bass.BASS_ChannelPlay(stream, False)

        timer_visualeq.Start()

        Bass.BASS_ChannelSetAttribute(stream, BASSAttribute.BASS_ATTRIB_VOL, MetroTrackbar1.Value / 100)

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Picking a channel only restores the play button; the current stream keeps playing until
        ' play is pressed again.
        playbtn.Visible = True
        stopbtn.Visible = False
    End Sub
End Class
