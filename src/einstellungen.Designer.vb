<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class einstellungen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MetroLabelHeader1 = New MetroSuite.MetroLabelHeader()
        Me.Metrocontrolbox = New MetroSuite.MetroControlBox()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MetroLabel2 = New MetroSuite.MetroLabel()
        Me.MetroTrackbar1 = New MetroSuite.MetroTrackbar()
        Me.MetroLabel3 = New MetroSuite.MetroLabel()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.MetroLabel4 = New MetroSuite.MetroLabel()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.MetroLabel5 = New MetroSuite.MetroLabel()
        Me.Band0 = New MetroSuite.MetroTrackbar()
        Me.BandLabel0 = New System.Windows.Forms.Label()
        Me.Band1 = New MetroSuite.MetroTrackbar()
        Me.BandLabel1 = New System.Windows.Forms.Label()
        Me.Band2 = New MetroSuite.MetroTrackbar()
        Me.BandLabel2 = New System.Windows.Forms.Label()
        Me.Band3 = New MetroSuite.MetroTrackbar()
        Me.BandLabel3 = New System.Windows.Forms.Label()
        Me.Band4 = New MetroSuite.MetroTrackbar()
        Me.BandLabel4 = New System.Windows.Forms.Label()
        Me.Band5 = New MetroSuite.MetroTrackbar()
        Me.BandLabel5 = New System.Windows.Forms.Label()
        Me.Band6 = New MetroSuite.MetroTrackbar()
        Me.BandLabel6 = New System.Windows.Forms.Label()
        Me.Band7 = New MetroSuite.MetroTrackbar()
        Me.BandLabel7 = New System.Windows.Forms.Label()
        Me.Band8 = New MetroSuite.MetroTrackbar()
        Me.BandLabel8 = New System.Windows.Forms.Label()
        Me.Band9 = New MetroSuite.MetroTrackbar()
        Me.BandLabel9 = New System.Windows.Forms.Label()
        Me.MetroButton1 = New MetroSuite.MetroButton()
        Me.SuspendLayout()
        '
        'MetroLabelHeader1
        '
        Me.MetroLabelHeader1.AutoSize = True
        Me.MetroLabelHeader1.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.MetroLabelHeader1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader1.Location = New System.Drawing.Point(12, 9)
        Me.MetroLabelHeader1.Name = "MetroLabelHeader1"
        Me.MetroLabelHeader1.Text = "Einstellungen"
        '
        'Metrocontrolbox
        '
        Me.Metrocontrolbox.BoxMaximize = False
        Me.Metrocontrolbox.Location = New System.Drawing.Point(340, 5)
        Me.Metrocontrolbox.Name = "Metrocontrolbox"
        Me.Metrocontrolbox.Size = New System.Drawing.Size(70, 26)
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(14, 52)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Text = "Farbschema:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Items.AddRange(New Object() {"Blau", "Rot"})
        Me.ComboBox1.Location = New System.Drawing.Point(120, 49)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox1.Location = New System.Drawing.Point(17, 80)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "Immer im Vordergrund"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox2.Location = New System.Drawing.Point(200, 80)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "Willkommensfenster beim Start"
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoSize = True
        Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel2.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel2.Location = New System.Drawing.Point(14, 110)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Text = "Deckkraft:"
        '
        'MetroTrackbar1
        '
        Me.MetroTrackbar1.Location = New System.Drawing.Point(120, 108)
        Me.MetroTrackbar1.Minimum = 10
        Me.MetroTrackbar1.Name = "MetroTrackbar1"
        Me.MetroTrackbar1.Size = New System.Drawing.Size(280, 20)
        Me.MetroTrackbar1.Style = MetroSuite.Design.Style.Dark
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel3.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel3.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel3.Location = New System.Drawing.Point(14, 142)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Text = "Spektrum: Linienbreite"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(150, 140)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(50, 20)
        '
        'MetroLabel4
        '
        Me.MetroLabel4.AutoSize = True
        Me.MetroLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel4.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel4.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel4.Location = New System.Drawing.Point(220, 142)
        Me.MetroLabel4.Name = "MetroLabel4"
        Me.MetroLabel4.Text = "Abstand"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(290, 140)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(50, 20)
        '
        'MetroLabel5
        '
        Me.MetroLabel5.AutoSize = True
        Me.MetroLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel5.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel5.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel5.Location = New System.Drawing.Point(14, 175)
        Me.MetroLabel5.Name = "MetroLabel5"
        Me.MetroLabel5.Text = "Equalizer (dB):"
        '
        'Band0
        '
        Me.Band0.Location = New System.Drawing.Point(20, 195)
        Me.Band0.Maximum = 15
        Me.Band0.Minimum = -15
        Me.Band0.Name = "Band0"
        Me.Band0.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band0.Size = New System.Drawing.Size(30, 100)
        Me.Band0.Style = MetroSuite.Design.Style.Dark
        Me.Band0.Value = 0
        '
        'BandLabel0
        '
        Me.BandLabel0.AutoSize = True
        Me.BandLabel0.Location = New System.Drawing.Point(20, 298)
        Me.BandLabel0.Name = "BandLabel0"
        Me.BandLabel0.Text = "31"
        '
        'Band1
        '
        Me.Band1.Location = New System.Drawing.Point(59, 195)
        Me.Band1.Maximum = 15
        Me.Band1.Minimum = -15
        Me.Band1.Name = "Band1"
        Me.Band1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band1.Size = New System.Drawing.Size(30, 100)
        Me.Band1.Style = MetroSuite.Design.Style.Dark
        Me.Band1.Value = 0
        '
        'BandLabel1
        '
        Me.BandLabel1.AutoSize = True
        Me.BandLabel1.Location = New System.Drawing.Point(59, 298)
        Me.BandLabel1.Name = "BandLabel1"
        Me.BandLabel1.Text = "62"
        '
        'Band2
        '
        Me.Band2.Location = New System.Drawing.Point(98, 195)
        Me.Band2.Maximum = 15
        Me.Band2.Minimum = -15
        Me.Band2.Name = "Band2"
        Me.Band2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band2.Size = New System.Drawing.Size(30, 100)
        Me.Band2.Style = MetroSuite.Design.Style.Dark
        Me.Band2.Value = 0
        '
        'BandLabel2
        '
        Me.BandLabel2.AutoSize = True
        Me.BandLabel2.Location = New System.Drawing.Point(98, 298)
        Me.BandLabel2.Name = "BandLabel2"
        Me.BandLabel2.Text = "125"
        '
        'Band3
        '
        Me.Band3.Location = New System.Drawing.Point(137, 195)
        Me.Band3.Maximum = 15
        Me.Band3.Minimum = -15
        Me.Band3.Name = "Band3"
        Me.Band3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band3.Size = New System.Drawing.Size(30, 100)
        Me.Band3.Style = MetroSuite.Design.Style.Dark
        Me.Band3.Value = 0
        '
        'BandLabel3
        '
        Me.BandLabel3.AutoSize = True
        Me.BandLabel3.Location = New System.Drawing.Point(137, 298)
        Me.BandLabel3.Name = "BandLabel3"
        Me.BandLabel3.Text = "250"
        '
        'Band4
        '
        Me.Band4.Location = New System.Drawing.Point(176, 195)
        Me.Band4.Maximum = 15
        Me.Band4.Minimum = -15
        Me.Band4.Name = "Band4"
        Me.Band4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band4.Size = New System.Drawing.Size(30, 100)
        Me.Band4.Style = MetroSuite.Design.Style.Dark
        Me.Band4.Value = 0
        '
        'BandLabel4
        '
        Me.BandLabel4.AutoSize = True
        Me.BandLabel4.Location = New System.Drawing.Point(176, 298)
        Me.BandLabel4.Name = "BandLabel4"
        Me.BandLabel4.Text = "500"
        '
        'Band5
        '
        Me.Band5.Location = New System.Drawing.Point(215, 195)
        Me.Band5.Maximum = 15
        Me.Band5.Minimum = -15
        Me.Band5.Name = "Band5"
        Me.Band5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band5.Size = New System.Drawing.Size(30, 100)
        Me.Band5.Style = MetroSuite.Design.Style.Dark
        Me.Band5.Value = 0
        '
        'BandLabel5
        '
        Me.BandLabel5.AutoSize = True
        Me.BandLabel5.Location = New System.Drawing.Point(215, 298)
        Me.BandLabel5.Name = "BandLabel5"
        Me.BandLabel5.Text = "1k"
        '
        'Band6
        '
        Me.Band6.Location = New System.Drawing.Point(254, 195)
        Me.Band6.Maximum = 15
        Me.Band6.Minimum = -15
        Me.Band6.Name = "Band6"
        Me.Band6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band6.Size = New System.Drawing.Size(30, 100)
        Me.Band6.Style = MetroSuite.Design.Style.Dark
        Me.Band6.Value = 0
        '
        'BandLabel6
        '
        Me.BandLabel6.AutoSize = True
        Me.BandLabel6.Location = New System.Drawing.Point(254, 298)
        Me.BandLabel6.Name = "BandLabel6"
        Me.BandLabel6.Text = "2k"
        '
        'Band7
        '
        Me.Band7.Location = New System.Drawing.Point(293, 195)
        Me.Band7.Maximum = 15
        Me.Band7.Minimum = -15
        Me.Band7.Name = "Band7"
        Me.Band7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band7.Size = New System.Drawing.Size(30, 100)
        Me.Band7.Style = MetroSuite.Design.Style.Dark
        Me.Band7.Value = 0
        '
        'BandLabel7
        '
        Me.BandLabel7.AutoSize = True
        Me.BandLabel7.Location = New System.Drawing.Point(293, 298)
        Me.BandLabel7.Name = "BandLabel7"
        Me.BandLabel7.Text = "4k"
        '
        'Band8
        '
        Me.Band8.Location = New System.Drawing.Point(332, 195)
        Me.Band8.Maximum = 15
        Me.Band8.Minimum = -15
        Me.Band8.Name = "Band8"
        Me.Band8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band8.Size = New System.Drawing.Size(30, 100)
        Me.Band8.Style = MetroSuite.Design.Style.Dark
        Me.Band8.Value = 0
        '
        'BandLabel8
        '
        Me.BandLabel8.AutoSize = True
        Me.BandLabel8.Location = New System.Drawing.Point(332, 298)
        Me.BandLabel8.Name = "BandLabel8"
        Me.BandLabel8.Text = "8k"
        '
        'Band9
        '
        Me.Band9.Location = New System.Drawing.Point(371, 195)
        Me.Band9.Maximum = 15
        Me.Band9.Minimum = -15
        Me.Band9.Name = "Band9"
        Me.Band9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Band9.Size = New System.Drawing.Size(30, 100)
        Me.Band9.Style = MetroSuite.Design.Style.Dark
        Me.Band9.Value = 0
        '
        'BandLabel9
        '
        Me.BandLabel9.AutoSize = True
        Me.BandLabel9.Location = New System.Drawing.Point(371, 298)
        Me.BandLabel9.Name = "BandLabel9"
        Me.BandLabel9.Text = "16k"
        '
        'MetroButton1
        '
        Me.MetroButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroButton1.ForeColor = System.Drawing.Color.Black
        Me.MetroButton1.Location = New System.Drawing.Point(305, 320)
        Me.MetroButton1.Name = "MetroButton1"
        Me.MetroButton1.Size = New System.Drawing.Size(105, 27)
        Me.MetroButton1.Style = MetroSuite.Design.Style.DefaultTheme
        Me.MetroButton1.Text = "Speichern"
        '
        'einstellungen
        '
        Me.AcceptButton = Me.MetroButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.MetroButton1)
        Me.Controls.Add(Me.BandLabel9)
        Me.Controls.Add(Me.Band9)
        Me.Controls.Add(Me.BandLabel8)
        Me.Controls.Add(Me.Band8)
        Me.Controls.Add(Me.BandLabel7)
        Me.Controls.Add(Me.Band7)
        Me.Controls.Add(Me.BandLabel6)
        Me.Controls.Add(Me.Band6)
        Me.Controls.Add(Me.BandLabel5)
        Me.Controls.Add(Me.Band5)
        Me.Controls.Add(Me.BandLabel4)
        Me.Controls.Add(Me.Band4)
        Me.Controls.Add(Me.BandLabel3)
        Me.Controls.Add(Me.Band3)
        Me.Controls.Add(Me.BandLabel2)
        Me.Controls.Add(Me.Band2)
        Me.Controls.Add(Me.BandLabel1)
        Me.Controls.Add(Me.Band1)
        Me.Controls.Add(Me.BandLabel0)
        Me.Controls.Add(Me.Band0)
        Me.Controls.Add(Me.MetroLabel5)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.MetroLabel4)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.MetroLabel3)
        Me.Controls.Add(Me.MetroTrackbar1)
        Me.Controls.Add(Me.MetroLabel2)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.MetroLabel1)
        Me.Controls.Add(Me.Metrocontrolbox)
        Me.Controls.Add(Me.MetroLabelHeader1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "einstellungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroLabelHeader1 As MetroSuite.MetroLabelHeader
    Friend WithEvents Metrocontrolbox As MetroSuite.MetroControlBox
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents MetroLabel2 As MetroSuite.MetroLabel
    Friend WithEvents MetroTrackbar1 As MetroSuite.MetroTrackbar
    Friend WithEvents MetroLabel3 As MetroSuite.MetroLabel
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MetroLabel4 As MetroSuite.MetroLabel
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MetroLabel5 As MetroSuite.MetroLabel
    Friend WithEvents Band0 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel0 As System.Windows.Forms.Label
    Friend WithEvents Band1 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel1 As System.Windows.Forms.Label
    Friend WithEvents Band2 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel2 As System.Windows.Forms.Label
    Friend WithEvents Band3 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel3 As System.Windows.Forms.Label
    Friend WithEvents Band4 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel4 As System.Windows.Forms.Label
    Friend WithEvents Band5 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel5 As System.Windows.Forms.Label
    Friend WithEvents Band6 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel6 As System.Windows.Forms.Label
    Friend WithEvents Band7 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel7 As System.Windows.Forms.Label
    Friend WithEvents Band8 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel8 As System.Windows.Forms.Label
    Friend WithEvents Band9 As MetroSuite.MetroTrackbar
    Friend WithEvents BandLabel9 As System.Windows.Forms.Label
    Friend WithEvents MetroButton1 As MetroSuite.MetroButton
End Class
