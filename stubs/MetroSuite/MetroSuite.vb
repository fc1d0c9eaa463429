' Stand-in for the MetroSuite control library, which no package registry serves.
' Each control is the matching Windows Forms control with the members that the program's
' designers set and its code uses; the colour schemes are applied where Windows Forms can show them.

Namespace Design
    Public Enum Style
        Dark
        DefaultTheme
    End Enum
End Namespace

Public Class MetroLabel
    Inherits Label

    Public Property ForeColorHover As Color
    Public Property ForeColorNormal As Color
    Public Property UseHoverMode As Boolean

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        If UseHoverMode Then ForeColor = ForeColorHover
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        If UseHoverMode Then ForeColor = ForeColorNormal
    End Sub
End Class

Public Class MetroLabelHeader
    Inherits MetroLabel
End Class

Public Class MetroLinkLabel
    Inherits LinkLabel
End Class

Public Class MetroTextBox
    Inherits TextBox
End Class

Public Class MetroButton
    Inherits Button

    Public Class MainColorScheme
        Public Property BackgroundColorHover As Color
        Public Property BackgroundColorNormal As Color
        Public Property BackgroundColorPressed As Color
        Public Property BorderColor As Color
        Public Property BorderColorHover As Color
        Public Property BorderColorPressed As Color
    End Class

    Private scheme As New MainColorScheme

    Public Property Style As Design.Style

    Public Property ColorScheme As MainColorScheme
        Get
            Return scheme
        End Get
        Set(value As MainColorScheme)
            scheme = value
            FlatStyle = FlatStyle.Flat
            BackColor = value.BackgroundColorNormal
            FlatAppearance.BorderColor = value.BorderColor
            FlatAppearance.MouseOverBackColor = value.BackgroundColorHover
            FlatAppearance.MouseDownBackColor = value.BackgroundColorPressed
        End Set
    End Property
End Class

Public Class MetroTrackbar
    Inherits TrackBar

    Public Class MainColorScheme
        Public Property LeftColor As Color
        Public Property RightColor As Color
        Public Property SwitchColor As Color
    End Class

    Public Property ColorScheme As New MainColorScheme
    Public Property Style As Design.Style

    Public Sub New()
        AutoSize = False
        TickStyle = TickStyle.None
        Maximum = 100
        Value = 50
    End Sub
End Class

''' <summary>
''' Minimize, close and (with BoxMaximize) maximize buttons for a borderless form.
''' </summary>
Public Class MetroControlBox
    Inherits FlowLayoutPanel

    Private ReadOnly maximizeButton As Button

    Public Property FormHeight As Integer
    Public Property FormWidth As Integer

    Private maximize As Boolean = True

    Public Property BoxMaximize As Boolean
        Get
            Return maximize
        End Get
        Set(value As Boolean)
            maximize = value
            maximizeButton.Visible = value
        End Set
    End Property

    Public Sub New()
        FlowDirection = FlowDirection.RightToLeft
        AddBox("X", Sub(f) f.Close())
        maximizeButton = AddBox("□", Sub(f) f.WindowState = If(f.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized))
        AddBox("_", Sub(f) f.WindowState = FormWindowState.Minimized)
    End Sub

    Private Function AddBox(text As String, act As Action(Of Form)) As Button
        Dim box As New Button With {.Text = text, .Size = New Size(30, 22), .FlatStyle = FlatStyle.Flat, .Margin = New Padding(1)}
        box.FlatAppearance.BorderSize = 0
        AddHandler box.Click, Sub() act(FindForm())
        Controls.Add(box)
        Return box
    End Function
End Class
