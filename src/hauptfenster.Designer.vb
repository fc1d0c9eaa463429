<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hauptfenster
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(hauptfenster))
        Dim MainColorScheme1 As MetroSuite.MetroTrackbar.MainColorScheme = New MetroSuite.MetroTrackbar.MainColorScheme()
        Me.sender_waehlen = New System.Windows.Forms.Label()
        Me.LöschenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.notify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menue = New System.Windows.Forms.PictureBox()
        Me.visualeq = New System.Windows.Forms.PictureBox()
        Me.timer_visualeq = New System.Windows.Forms.Timer(Me.components)
        Me.Metrocontrolbox = New MetroSuite.MetroControlBox()
        Me.clear = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MetroTrackbar1 = New MetroSuite.MetroTrackbar()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.playbtn = New System.Windows.Forms.PictureBox()
        Me.stopbtn = New System.Windows.Forms.PictureBox()
        Me.button3 = New System.Windows.Forms.PictureBox()
        Me.button2 = New System.Windows.Forms.PictureBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.MetroLabelHeader1 = New MetroSuite.MetroLabelHeader()
        Me.notify.SuspendLayout()
        CType(Me.menue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.visualeq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.playbtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stopbtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.button3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.button2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sender_waehlen
        '
        Me.sender_waehlen.AutoSize = True
        Me.sender_waehlen.BackColor = System.Drawing.Color.Transparent
        Me.sender_waehlen.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.sender_waehlen.ForeColor = System.Drawing.Color.Black
        Me.sender_waehlen.Location = New System.Drawing.Point(69, 48)
        Me.sender_waehlen.Name = "sender_waehlen"
        Me.sender_waehlen.Size = New System.Drawing.Size(109, 20)
        Me.sender_waehlen.TabIndex = 43
        Me.sender_waehlen.Text = "Sender wählen:"
        '
        'LöschenToolStripMenuItem4
        '
        Me.LöschenToolStripMenuItem4.Name = "LöschenToolStripMenuItem4"
        Me.LöschenToolStripMenuItem4.Size = New System.Drawing.Size(118, 22)
        Me.LöschenToolStripMenuItem4.Text = "Löschen"
        '
        'LöschenToolStripMenuItem3
        '
        Me.LöschenToolStripMenuItem3.Name = "LöschenToolStripMenuItem3"
        Me.LöschenToolStripMenuItem3.Size = New System.Drawing.Size(118, 22)
        Me.LöschenToolStripMenuItem3.Text = "Löschen"
        '
        'LöschenToolStripMenuItem2
        '
        Me.LöschenToolStripMenuItem2.Name = "LöschenToolStripMenuItem2"
        Me.LöschenToolStripMenuItem2.Size = New System.Drawing.Size(118, 22)
        Me.LöschenToolStripMenuItem2.Text = "Löschen"
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.LöschenToolStripMenuItem1.Text = "Löschen"
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LöschenToolStripMenuItem.Text = "Löschen"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Rechtsklick für weitere Infos!"
        Me.NotifyIcon1.BalloonTipTitle = "Info"
        Me.NotifyIcon1.ContextMenuStrip = Me.notify
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "RRadioX"
        Me.NotifyIcon1.Visible = True
        '
        'notify
        '
        Me.notify.BackColor = System.Drawing.Color.White
        Me.notify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1, Me.PlayToolStripMenuItem, Me.StopToolStripMenuItem, Me.ToolStripMenuItem7, Me.ToolStripMenuItem6, Me.BeendenToolStripMenuItem})
        Me.notify.Name = "notify"
        Me.notify.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.notify.Size = New System.Drawing.Size(182, 141)
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox1.Text = "Sender wählen"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Image = CType(resources.GetObject("PlayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = CType(resources.GetObject("StopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Image = CType(resources.GetObject("ToolStripMenuItem7.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem7.Text = "Aufnahme"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem6.Text = "Einstellungen"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'menue
        '
        Me.menue.BackColor = System.Drawing.Color.Transparent
        Me.menue.BackgroundImage = CType(resources.GetObject("menue.BackgroundImage"), System.Drawing.Image)
        Me.menue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.menue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.menue.Location = New System.Drawing.Point(9, 7)
        Me.menue.Name = "menue"
        Me.menue.Size = New System.Drawing.Size(30, 25)
        Me.menue.TabIndex = 61
        Me.menue.TabStop = False
        Me.ToolTip1.SetToolTip(Me.menue, "Raute-Player einstellen und anpassen")
        '
        'visualeq
        '
        Me.visualeq.BackColor = System.Drawing.Color.Transparent
        Me.visualeq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.visualeq.Location = New System.Drawing.Point(13, 146)
        Me.visualeq.Name = "visualeq"
        Me.visualeq.Size = New System.Drawing.Size(239, 69)
        Me.visualeq.TabIndex = 62
        Me.visualeq.TabStop = False
        Me.ToolTip1.SetToolTip(Me.visualeq, "Spectrum")
        '
        'timer_visualeq
        '
        Me.timer_visualeq.Interval = 70
        '
        'Metrocontrolbox
        '
        Me.Metrocontrolbox.BackColor = System.Drawing.Color.White
        Me.Metrocontrolbox.BoxMaximize = False
        Me.Metrocontrolbox.FormHeight = 0
        Me.Metrocontrolbox.FormWidth = 0
        Me.Metrocontrolbox.Location = New System.Drawing.Point(151, 5)
        Me.Metrocontrolbox.Name = "Metrocontrolbox"
        Me.Metrocontrolbox.Size = New System.Drawing.Size(110, 26)
        Me.Metrocontrolbox.TabIndex = 63
        '
        'clear
        '
        Me.clear.Enabled = True
        Me.clear.Interval = 2000
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteCustomSource.AddRange(New String() {"Main-High", "ChartHits-High", "Club-High", "Harder-High", "HappyHardcore-High", "PartyHits-High", "House-High", "Trance-High", "TechHouse-High", "Schlager-High", "Country-High", "Lounge-High", "LoveHits-High", "BCB-High", "Deutschrap-High", "Jam-High", "Rock-High", "WackenRadio-High", "12Punks-High", "Drumstep-High", "Oriental-High", "Christmas-High", "Coaching-High"})
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(306, 472)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(148, 25)
        Me.ComboBox1.TabIndex = 74
        Me.ComboBox1.Text = "Main-high"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Sender auswählen")
        '
        'MetroTrackbar1
        '
        Me.MetroTrackbar1.BackColor = System.Drawing.Color.White
        MainColorScheme1.LeftColor = System.Drawing.Color.SlateGray
        MainColorScheme1.RightColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        MainColorScheme1.SwitchColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.MetroTrackbar1.ColorScheme = MainColorScheme1
        Me.MetroTrackbar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MetroTrackbar1.Location = New System.Drawing.Point(13, 111)
        Me.MetroTrackbar1.Name = "MetroTrackbar1"
        Me.MetroTrackbar1.Size = New System.Drawing.Size(239, 20)
        Me.MetroTrackbar1.Style = MetroSuite.Design.Style.Dark
        Me.MetroTrackbar1.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.MetroTrackbar1, "Lautstärke einstellen")
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(13, 221)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.TabIndex = 72
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(34, 221)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(102, 15)
        Me.MetroLabel1.TabIndex = 73
        Me.MetroLabel1.Text = "Aufnahme läuft ..."
        Me.MetroLabel1.UseHoverMode = False
        Me.MetroLabel1.Visible = False
        '
        'playbtn
        '
        Me.playbtn.BackColor = System.Drawing.Color.White
        Me.playbtn.BackgroundImage = My.Resources.play
        Me.playbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.playbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.playbtn.Location = New System.Drawing.Point(13, 53)
        Me.playbtn.Name = "playbtn"
        Me.playbtn.Size = New System.Drawing.Size(54, 52)
        Me.playbtn.TabIndex = 83
        Me.playbtn.TabStop = False
        '
        'stopbtn
        '
        Me.stopbtn.BackColor = System.Drawing.Color.White
        Me.stopbtn.BackgroundImage = My.Resources.pause
        Me.stopbtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.stopbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.stopbtn.Location = New System.Drawing.Point(13, 53)
        Me.stopbtn.Name = "stopbtn"
        Me.stopbtn.Size = New System.Drawing.Size(54, 52)
        Me.stopbtn.TabIndex = 84
        Me.stopbtn.TabStop = False
        Me.stopbtn.Visible = False
        '
        'button3
        '
        Me.button3.BackColor = System.Drawing.Color.White
        Me.button3.BackgroundImage = CType(resources.GetObject("button3.BackgroundImage"), System.Drawing.Image)
        Me.button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.button3.Location = New System.Drawing.Point(231, 72)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(20, 20)
        Me.button3.TabIndex = 85
        Me.button3.TabStop = False
        '
        'button2
        '
        Me.button2.BackColor = System.Drawing.Color.White
        Me.button2.BackgroundImage = CType(resources.GetObject("button2.BackgroundImage"), System.Drawing.Image)
        Me.button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.button2.Location = New System.Drawing.Point(231, 72)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(20, 20)
        Me.button2.TabIndex = 86
        Me.button2.TabStop = False
        Me.button2.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(73, 71)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(152, 21)
        Me.ComboBox2.TabIndex = 87
        Me.ComboBox2.Text = "Main"
        '
        'MetroLabelHeader1
        '
        Me.MetroLabelHeader1.AutoSize = True
        Me.MetroLabelHeader1.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabelHeader1.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.MetroLabelHeader1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabelHeader1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader1.Location = New System.Drawing.Point(41, 5)
        Me.MetroLabelHeader1.Name = "MetroLabelHeader1"
        Me.MetroLabelHeader1.Size = New System.Drawing.Size(89, 30)
        Me.MetroLabelHeader1.TabIndex = 70
        Me.MetroLabelHeader1.Text = "RRadioX"
        Me.MetroLabelHeader1.UseHoverMode = False
        '
        'hauptfenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lime
        Me.BackgroundImage = My.Resources.blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(266, 242)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.stopbtn)
        Me.Controls.Add(Me.playbtn)
        Me.Controls.Add(Me.MetroTrackbar1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.MetroLabel1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.MetroLabelHeader1)
        Me.Controls.Add(Me.Metrocontrolbox)
        Me.Controls.Add(Me.visualeq)
        Me.Controls.Add(Me.menue)
        Me.Controls.Add(Me.sender_waehlen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "hauptfenster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RRadioX"
        Me.TransparencyKey = System.Drawing.Color.Lime
        Me.notify.ResumeLayout(False)
        CType(Me.menue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.visualeq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.playbtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stopbtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.button3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.button2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sender_waehlen As System.Windows.Forms.Label
    Friend WithEvents LöschenToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents notify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menue As System.Windows.Forms.PictureBox
    Friend WithEvents visualeq As System.Windows.Forms.PictureBox
    Friend WithEvents timer_visualeq As System.Windows.Forms.Timer
    Friend WithEvents Metrocontrolbox As MetroSuite.MetroControlBox
    Friend WithEvents clear As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents MetroTrackbar1 As MetroSuite.MetroTrackbar
    Friend WithEvents playbtn As System.Windows.Forms.PictureBox
    Friend WithEvents stopbtn As System.Windows.Forms.PictureBox
    Friend WithEvents button3 As System.Windows.Forms.PictureBox
    Friend WithEvents button2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents MetroLabelHeader1 As MetroSuite.MetroLabelHeader

End Class
