' Runs the player through its own forms as My.Application starts them: the application
' framework creates the main window, and each test raises events on the real controls. The radio
' stand-in runs in this process on the port of http_proxy. Prints "N passed, N failed".
Imports System.Reflection
Imports Raute_Player_V2
Imports Raute_Player_V2.My

Module Tests
    ''' <summary>
    ''' Counters that Test updates and Main prints at the end.
    ''' </summary>
    Private passed, failed As Integer

    <STAThread>
    Function Main() As Integer
        Dim port = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port.ToString()
        ' This runs as a background thread because Radio.Main accepts clients forever; the process
        ' can still end when Main returns.
        Dim server As New Threading.Thread(Sub() Radio.Main({port, "Senderliste.txt"})) With {.IsBackground = True}
        server.Start()
        ' The handler is attached at Startup, before the main window first shows. RunTests then
        ' runs inside the application's message loop, on the UI thread, once the window appears.
        AddHandler MyProject.Application.Startup, Sub() AddHandler Player.Shown, AddressOf RunTests
        ' Run returns only after the application exits, which RunTests causes through Beenden. So
        ' the check below sees the settings written at exit.
        MyProject.Application.Run({})
        Test("Beenden speichert My.Settings", Sub()
                                                  ' Exactly one user.config under HOME is expected. It
                                                  ' must hold mitschnitt2, the name that the last
                                                  ' RecordTo stored.
                                                  Dim config = Directory.GetFiles(Environment.GetEnvironmentVariable("HOME"), "user.config", SearchOption.AllDirectories)
                                                  Check(config.Length = 1 AndAlso File.ReadAllText(config(0)).Contains("mitschnitt2"), "Einstellungen beim Beenden nicht gespeichert")
                                                  MySettings.Default.Reload()
                                                  ' After Reload, both values come from the file on
                                                  ' disk. volume must read back as 50, not as an empty
                                                  ' string.
                                                  Check(MySettings.Default.recname = "mitschnitt2" AndAlso MySettings.Default.volume = "50", "nie gesetzte Einstellung verloren: """ & MySettings.Default.volume & """")
                                              End Sub)
        Console.WriteLine(passed & " passed, " & failed & " failed")
        ' The exit code is 0 only when no test failed, and 1 otherwise.
        Return If(failed = 0, 0, 1)
    End Function

    Private Sub RunTests(sender As Object, e As EventArgs)
        Test("Start: Fenster, Senderlisten, Ziehen, Minimieren, Tray-Doppelklick", AddressOf Start)
        Test("Play, und ein unbekannter Sender", AddressOf Play)
        Test("Stop", AddressOf StopPlaying)
        Test("Lautstärke", AddressOf Volume)
        Test("Tray: Play und Stop", AddressOf Tray)
        Test("Equalizer", AddressOf Equalizer)
        Test("Einstellungen und Neustart", AddressOf Settings)
        Test("Aufnahme, zweimal", AddressOf Recording)
        ' Beenden ends the application, so MyProject.Application.Run in Main returns.
        Player.BeendenToolStripMenuItem.PerformClick()
    End Sub

    Private Function Player() As hauptfenster
        Return MyProject.Forms.hauptfenster
    End Function

    Private Sub Start()
        Dim w = Player()
        Check(w.Visible AndAlso Not w.TopMost AndAlso Not MyProject.Forms.Form1.Visible, "Startzustand falsch")
        ' Tint reads the top-left pixel of the background. The blue theme must have more blue than
        ' red in it.
        Check(Tint(w.BackgroundImage).B > Tint(w.BackgroundImage).R, "kein blaues Thema")
        Check(w.ComboBox2.Items.Count = 23 AndAlso w.ToolStripComboBox1.Items.Contains("Club"), "Senderlisten nicht gefüllt")
        ' The grab starts at client point (20, 10). With the cursor moved to (500, 300), the drag
        ' must place the window at 500 − 20, 300 − 10 = (480, 290).
        Raise(w, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
        Cursor.Position = New Point(500, 300)
        Raise(w, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 20, 10, 0))
        Check(w.Location = New Point(480, 290), "Ziehen setzt das Fenster auf " & w.Location.ToString())
        ' The minimize button of the control box is the one whose text is "_".
        w.Metrocontrolbox.Controls.OfType(Of Button)().First(Function(b) b.Text = "_").PerformClick()
        Check(w.WindowState = FormWindowState.Minimized, "nicht minimiert")
        Raise(w.NotifyIcon1, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Check(w.WindowState = FormWindowState.Normal AndAlso w.Visible, "Doppelklick holt das Fenster nicht zurück")
    End Sub

    Private Sub Play()
        Dim w = Player()
        PlayClub()
        Check(w.sender_waehlen.Text = "Es läuft:  Club" AndAlso w.stopbtn.Visible AndAlso Not w.playbtn.Visible, "Play schaltet nicht um")
        ' The radio answers 404 for a name that is not listed. The stream creation then gives 0,
        ' and the spectrum must become empty.
        w.ComboBox2.Text = "Gibtsnicht"
        Raise(w.playbtn, "Click")
        Check(w.stream = IntPtr.Zero, "Stream für einen unbekannten Sender")
        WaitFor(Function() Tallest() = 0, "Spektrum ohne Stream")
    End Sub

    Private Sub StopPlaying()
        Dim w = Player()
        PlayClub()
        Raise(w.stopbtn, "Click")
        Check(w.playbtn.Visible AndAlso Not w.stopbtn.Visible AndAlso w.sender_waehlen.Text = "Bitte Sender wählen", "Stop schaltet nicht um")
        WaitFor(Function() Tallest() = 0, "Spektrum nach Stop")
    End Sub

    Private Sub Volume()
        Dim w = Player()
        PlayClub()
        Dim loud = Settled()
        ' The volume slider goes down to 10 and back to 50. The quieter reading must be lower than
        ' the louder one but not zero.
        Slide(w.MetroTrackbar1, 10)
        Dim quiet = Settled()
        Slide(w.MetroTrackbar1, 50)
        Check(quiet > 0 AndAlso quiet < loud, "leiser: " & quiet & " statt unter " & loud)
    End Sub

    Private Sub Tray()
        Dim w = Player()
        w.ComboBox2.Text = "Main"
        ' The tray's station must win over the one in ComboBox2 when Play is chosen from the tray.
        w.ToolStripComboBox1.Text = "Club"
        w.PlayToolStripMenuItem.PerformClick()
        Check(w.ComboBox2.Text = "Club" AndAlso w.stopbtn.Visible AndAlso Not w.playbtn.Visible, "Tray-Sender nicht übernommen, oder Play statt Stop")
        WaitFor(Function() Tallest() > 0, "kein Spektrum")
        w.StopToolStripMenuItem.PerformClick()
        Check(w.playbtn.Visible, "Play nicht wieder da")
        WaitFor(Function() Tallest() = 0, "Spektrum nach Stop")
    End Sub

    Private Sub Equalizer()
        Dim w = Player()
        PlayClub()
        Raise(w.menue, "Click")
        Dim window = MyProject.Forms.einstellungen
        Dim centres = {31, 62, 125, 250, 500, 1000, 2000, 4000, 8000, 16000}
        ' This picks the band whose centre is nearest the tone on a log scale. Club sums to
        ' 99+108+117+98 = 422, and 422 Mod 40 = 22, so the tone is 100 × 23 = 2300 Hz. Its nearest
        ' centre is 2000 Hz, which is Band6.
        Dim nearest = Enumerable.Range(0, 10).OrderBy(Function(i) Math.Abs(Math.Log(centres(i) / Radio.Pitch("Club")))).First()
        Dim band = CType(window.Controls("Band" & nearest), TrackBar)
        Dim flat = Settled()
        Slide(band, -15)
        Check(Settled() < flat, "Band senkt die Linie nicht")
        Slide(band, 0)
        ' Returning the band to 0 must bring the line back to within 1 pixel of flat. If a second
        ' set of bands were on the same stream, the line would not come back.
        Check(Settled() >= flat - 1, "ein zweiter Satz Bänder auf demselben Stream")
        Raise(w.stopbtn, "Click")
        ' A new stream must get its own bands on the next Scroll.
        PlayClub()
        Slide(band, -15)
        Check(Settled() < flat, "neuer Stream ohne Equalizer")
        Slide(band, 0)
        ' Closing only hides the window, so the same instance is reused by the next test.
        window.Close()
    End Sub

    Private Sub Settings()
        Dim w = Player()
        w.ToolStripMenuItem6.PerformClick()
        Dim window = MyProject.Forms.einstellungen
        Check(window.Visible, "Einstellungen nicht über das Tray geöffnet")
        window.Close()
        Raise(w.menue, "Click")
        Check(window.Visible, "Einstellungen nicht über das Menü geöffnet")
        PlayClub()
        window.ComboBox1.SelectedIndex = 1
        window.CheckBox1.Checked = True
        window.CheckBox2.Checked = True
        window.MetroTrackbar1.Value = 80
        window.NumericUpDown1.Value = 6
        window.NumericUpDown2.Value = 2
        window.MetroButton1.PerformClick()
        Check(Not window.Visible, "Fenster bleibt offen")
        Settled()
        ' WidestLine counts adjacent columns that are not background. With the gap between lines,
        ' one line gives a run of 6.
        Check(WidestLine() = 6, "Linienbreite " & WidestLine() & " statt 6")
        MySettings.Default.Reload()
        ' A second main window, built after Reload, reads the saved settings the way a restart
        ' would.
        Using restarted As New hauptfenster
            restarted.Show()
            Check(Tint(restarted.BackgroundImage).R > Tint(restarted.BackgroundImage).B AndAlso Tint(restarted.playbtn.BackgroundImage).R > Tint(restarted.playbtn.BackgroundImage).B, "nicht rot")
            Check(restarted.TopMost AndAlso Math.Abs(restarted.Opacity - 0.8) < 0.01, "TopMost " & restarted.TopMost & ", Opacity " & restarted.Opacity)
            Dim welcome = MyProject.Forms.Form1
            ' The welcome dialog shows because CheckBox2 stored "an". Its Ok button must store
            ' "aus" and close it.
            Check(welcome.Visible, "Willkommensdialog fehlt")
            welcome.MetroButton1.PerformClick()
            Check(MySettings.Default.start = "aus" AndAlso Not welcome.Visible, "Ok schließt den Willkommensdialog nicht")
        End Using
        Raise(w.stopbtn, "Click")
    End Sub

    Private Sub Recording()
        Dim w = Player()
        w.ComboBox2.Text = "Club"
        ' button3, and later the tray item, opens the recording dialog that RecordTo fills in.
        Raise(w.button3, "Click")
        RecordTo("mitschnitt1")
        w.ToolStripMenuItem7.PerformClick()
        RecordTo("mitschnitt2")
    End Sub

    ''' <summary>Starts a recording in the open dialog, ends it with button2 and checks the file.</summary>
    Private Sub RecordTo(name As String)
        Dim w = Player(), dialog = MyProject.Forms.recquest, file = name & ".mp3"
        Check(dialog.Visible, "Aufnahmedialog nicht offen")
        IO.File.Delete(file)
        dialog.MetroTextBox1.Text = name
        dialog.MetroButton1.PerformClick()
        Check(w.MetroLabel1.Visible AndAlso w.button2.Visible AndAlso Not w.button3.Visible AndAlso w.sender_waehlen.Text = "Club", "kein Aufnahmemodus")
        ' The radio sends 44100 two-byte samples a second, which is 88200 bytes. So 50000 bytes
        ' means a bit more than half a second has been recorded.
        WaitFor(Function() IO.File.Exists(file) AndAlso New FileInfo(file).Length > 50000, "Aufnahme wächst nicht")
        Check(Not dialog.Visible, "Dialog bleibt offen")
        Raise(w.button2, "Click")
        WaitFor(Function() w.fs Is Nothing, "Datei nicht geschlossen")
        Dim bytes = IO.File.ReadAllBytes(file)
        ' The header is 44 bytes. With (length − 43) \ 2 samples, the expected bytes always cover
        ' the whole file. For a 50045-byte file, 25001 samples give 50046 bytes, and Take trims
        ' them to 50045.
        Dim sent = Radio.WavHeader().Concat(Radio.Tone("Club", 0, (bytes.Length - 43) \ 2)).Take(bytes.Length)
        ' The recording must match the stream byte for byte from its very first byte.
        Check(bytes.SequenceEqual(sent), name & ": nicht die Bytes des Senders")
        Check(w.stopbtn.Visible AndAlso Not w.MetroLabel1.Visible AndAlso w.button3.Visible, "Aufnahmemodus bleibt")
        WaitFor(Function() Tallest() > 0, "Club läuft danach nicht weiter")
    End Sub

    Private Sub PlayClub()
        Player.ComboBox2.Text = "Club"
        Raise(Player.playbtn, "Click")
        WaitFor(Function() Tallest() > 0, "kein Spektrum für Club")
    End Sub

    Private Sub Slide(slider As TrackBar, value As Integer)
        ' Setting Value does not raise Scroll, so the handler in einstellungen is run explicitly.
        slider.Value = value
        Raise(slider, "Scroll")
    End Sub

    Private Sub Test(name As String, body As Action)
        Try
            body()
            passed += 1
            Console.WriteLine("ok    " & name)
        Catch ex As Exception
            failed += 1
            Console.WriteLine("FAIL  " & name & ": " & ex.ToString())
        End Try
    End Sub

    Private Sub Check(condition As Boolean, message As String)
        If Not condition Then Throw New Exception(message)
    End Sub

    ''' <summary>Raises an event the way the control does for a user, through its On... method.</summary>
    Private Sub Raise(target As Object, name As String, Optional e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        ' This finds the non-public On<name> method taking exactly the argument's type. If there
        ' is none, Invoke on Nothing throws and the test fails.
        target.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>Lets the program run (timers, stream callbacks) until the condition holds.</summary>
    Private Sub WaitFor(condition As Func(Of Boolean), message As String)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        Do Until condition()
            Check(clock.ElapsedMilliseconds < 10000, message)
            ' The tests run on the UI thread, so DoEvents lets the timers and queued UI work run
            ' while this waits.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The tallest spectrum line after the spectrum has been redrawn a few times.</summary>
    Private Function Settled() As Integer
        Dim clock = Diagnostics.Stopwatch.StartNew()
        ' The condition is true after 400 ms, far below the 10-second limit, so the empty message
        ' is never thrown.
        WaitFor(Function() clock.ElapsedMilliseconds > 400, "")
        Return Tallest()
    End Function

    Private Function Tint(image As Image) As Color
        ' Only the pixel at (0, 0) is read; the themes are told apart by it.
        Return CType(image, Bitmap).GetPixel(0, 0)
    End Function

    ''' <summary>For each column of the spectrum, how many pixels are not background.</summary>
    Private Function Columns() As Integer()
        Dim image = CType(Player.visualeq.Image, Bitmap)
        ' Before the first redraw there is no image; {0} makes Tallest return 0.
        If image Is Nothing Then Return {0}
        ' Any pixel that is not exactly white counts as part of a line.
        Return Enumerable.Range(0, image.Width).Select(Function(x) Enumerable.Range(0, image.Height).Count(Function(y) image.GetPixel(x, y).ToArgb() <> Color.White.ToArgb())).ToArray()
    End Function

    Private Function Tallest() As Integer
        Return Columns().Max()
    End Function

    Private Function WidestLine() As Integer
        Dim widest = 0, run = 0
        For Each height In Columns()
            ' A run is a count of adjacent non-empty columns. For example, heights 0, 3, 5, 0 give
            ' a widest run of 2.
            run = If(height > 0, run + 1, 0)
            widest = Math.Max(widest, run)
        Next
        Return widest
    End Function
End Module
