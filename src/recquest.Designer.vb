<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class recquest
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
        Me.MetroTextBox1 = New MetroSuite.MetroTextBox()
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
        Me.MetroLabelHeader1.Size = New System.Drawing.Size(108, 30)
        Me.MetroLabelHeader1.TabIndex = 0
        Me.MetroLabelHeader1.Text = "Aufnahme"
        '
        'Metrocontrolbox
        '
        Me.Metrocontrolbox.BoxMaximize = False
        Me.Metrocontrolbox.Location = New System.Drawing.Point(200, 5)
        Me.Metrocontrolbox.Name = "Metrocontrolbox"
        Me.Metrocontrolbox.Size = New System.Drawing.Size(70, 26)
        Me.Metrocontrolbox.TabIndex = 4
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(14, 50)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(200, 15)
        Me.MetroLabel1.TabIndex = 1
        Me.MetroLabel1.Text = "Dateiname der Aufnahme (.mp3):"
        '
        'MetroTextBox1
        '
        Me.MetroTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTextBox1.Location = New System.Drawing.Point(17, 72)
        Me.MetroTextBox1.Name = "MetroTextBox1"
        Me.MetroTextBox1.Size = New System.Drawing.Size(250, 23)
        Me.MetroTextBox1.TabIndex = 2
        '
        'MetroButton1
        '
        Me.MetroButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroButton1.ForeColor = System.Drawing.Color.Black
        Me.MetroButton1.Location = New System.Drawing.Point(142, 108)
        Me.MetroButton1.Name = "MetroButton1"
        Me.MetroButton1.Size = New System.Drawing.Size(125, 27)
        Me.MetroButton1.Style = MetroSuite.Design.Style.DefaultTheme
        Me.MetroButton1.TabIndex = 3
        Me.MetroButton1.Text = "Aufnahme starten"
        '
        'recquest
        '
        Me.AcceptButton = Me.MetroButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(280, 147)
        Me.Controls.Add(Me.MetroButton1)
        Me.Controls.Add(Me.MetroTextBox1)
        Me.Controls.Add(Me.MetroLabel1)
        Me.Controls.Add(Me.Metrocontrolbox)
        Me.Controls.Add(Me.MetroLabelHeader1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "recquest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aufnahme"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroLabelHeader1 As MetroSuite.MetroLabelHeader
    Friend WithEvents Metrocontrolbox As MetroSuite.MetroControlBox
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents MetroTextBox1 As MetroSuite.MetroTextBox
    Friend WithEvents MetroButton1 As MetroSuite.MetroButton
End Class
