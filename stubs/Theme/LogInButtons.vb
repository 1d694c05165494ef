' Stands in for the third-party "LogIn" theme controls (LogInButton, LogInButtonWithProgress,
' LogInCheckBox, LogInOnOffSwitch), which cannot be had. Written from their callers in src/;
' only the members they use.

''' <summary>Small drawing helpers shared by the LogIn stand-in controls.</summary>
Friend NotInheritable Class LogInPaint

    Private Sub New()
    End Sub

    Friend Shared Sub Fill(g As Graphics, c As Color, r As Rectangle)
        If c.IsEmpty OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
        Using b As New SolidBrush(c)
            g.FillRectangle(b, r)
        End Using
    End Sub

    ''' <summary>A one-pixel frame just inside r.</summary>
    Friend Shared Sub Frame(g As Graphics, c As Color, r As Rectangle)
        If c.IsEmpty OrElse r.Width <= 1 OrElse r.Height <= 1 Then Return
        Using p As New Pen(c)
            g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
        End Using
    End Sub

    Friend Shared Sub Text(g As Graphics, s As String, f As Font, c As Color, r As Rectangle,
                           h As StringAlignment, Optional v As StringAlignment = StringAlignment.Center,
                           Optional wrap As Boolean = False)
        If String.IsNullOrEmpty(s) OrElse c.IsEmpty Then Return
        Using b As New SolidBrush(c)
            Using sf As New StringFormat()
                sf.Alignment = h
                sf.LineAlignment = v
                sf.Trimming = StringTrimming.EllipsisCharacter
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                g.DrawString(s, f, b, New RectangleF(r.X, r.Y, r.Width, r.Height), sf)
            End Using
        End Using
    End Sub

    ''' <summary>The colour used for a part of a disabled control.</summary>
    Friend Shared Function Grey(c As Color) As Color
        If c.IsEmpty Then Return c
        Dim l As Integer = CInt((CInt(c.R) * 3 + CInt(c.G) * 6 + CInt(c.B)) / 10)
        l = (l + 90) \ 2
        Return Color.FromArgb(c.A, l, l, l)
    End Function

    ''' <summary>True when a click came from a mouse button other than the left one.</summary>
    Friend Shared Function NotLeftClick(e As EventArgs) As Boolean
        Dim me1 As MouseEventArgs = TryCast(e, MouseEventArgs)
        Return me1 IsNot Nothing AndAlso me1.Button <> MouseButtons.Left
    End Function

End Class

''' <summary>
''' A flat button: BaseColour, HoverColour under the mouse, PressedColour (with a ProgressColour
''' bar along the bottom) while held, a BorderColour frame and the Text in FontColour. Click is
''' raised for the left button only; MouseDown for every button (the presets use right-click).
''' </summary>
Public Class LogInButton
    Inherits Control

    Private _baseColour As Color = Color.FromArgb(42, 42, 42)
    Private _borderColour As Color = Color.FromArgb(25, 25, 25)
    Private _fontColour As Color = Color.White
    Private _hoverColour As Color = Color.FromArgb(52, 52, 52)
    Private _pressedColour As Color = Color.FromArgb(47, 47, 47)
    Private _progressColour As Color = Color.FromArgb(0, 191, 255)

    Private _hover As Boolean
    Private _down As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
        Size = New Size(75, 30)
    End Sub

    Public Property BaseColour As Color
        Get
            Return _baseColour
        End Get
        Set(value As Color)
            _baseColour = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColour As Color
        Get
            Return _borderColour
        End Get
        Set(value As Color)
            _borderColour = value
            Invalidate()
        End Set
    End Property

    Public Property FontColour As Color
        Get
            Return _fontColour
        End Get
        Set(value As Color)
            _fontColour = value
            Invalidate()
        End Set
    End Property

    Public Property HoverColour As Color
        Get
            Return _hoverColour
        End Get
        Set(value As Color)
            _hoverColour = value
            Invalidate()
        End Set
    End Property

    Public Property PressedColour As Color
        Get
            Return _pressedColour
        End Get
        Set(value As Color)
            _pressedColour = value
            Invalidate()
        End Set
    End Property

    Public Property ProgressColour As Color
        Get
            Return _progressColour
        End Get
        Set(value As Color)
            _progressColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        If LogInPaint.NotLeftClick(e) Then Return
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        _hover = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        _hover = False
        _down = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            _down = True
            Invalidate()
        End If
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        _down = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        _down = False
        _hover = False
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

    ''' <summary>Drawn over the face, under the frame and text (the progress of the subclass).</summary>
    Protected Overridable Sub PaintOverFace(g As Graphics, face As Rectangle)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim r As Rectangle = ClientRectangle
        Dim face As Color = _baseColour
        If Enabled Then
            If _down Then
                face = _pressedColour
            ElseIf _hover Then
                face = _hoverColour
            End If
        Else
            face = LogInPaint.Grey(_baseColour)
        End If
        LogInPaint.Fill(g, face, r)
        PaintOverFace(g, r)
        If _down AndAlso Enabled Then
            LogInPaint.Fill(g, _progressColour, New Rectangle(1, Height - 3, Width - 2, 2))
        End If
        LogInPaint.Frame(g, _borderColour, r)
        LogInPaint.Text(g, Text, Font, If(Enabled, _fontColour, Color.Gray), r, StringAlignment.Center)
    End Sub

End Class

''' <summary>
''' A LogInButton that also shows Value out of Maximum as a ProgressColour fill from the left.
''' </summary>
Public Class LogInButtonWithProgress
    Inherits LogInButton

    Private _value As Integer = 0
    Private _maximum As Integer = 100

    ''' <summary>Progress, kept within 0..Maximum.</summary>
    Public Property Value As Integer
        Get
            Return _value
        End Get
        Set(value As Integer)
            _value = Math.Max(0, Math.Min(_maximum, value))
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return _maximum
        End Get
        Set(value As Integer)
            _maximum = Math.Max(1, value)
            If _value > _maximum Then _value = _maximum
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub PaintOverFace(g As Graphics, face As Rectangle)
        If _value <= 0 Then Return
        Dim w As Integer = CInt(CLng(face.Width) * _value \ _maximum)
        Dim c As Color = If(Enabled, ProgressColour, LogInPaint.Grey(ProgressColour))
        LogInPaint.Fill(g, c, New Rectangle(face.X, face.Y, w, face.Height))
    End Sub

End Class

''' <summary>
''' A check box: a BaseColour box framed in BorderColour with a CheckedColour tick when checked,
''' and the Text in FontColour. A left click flips Checked and raises CheckedChanged(sender);
''' setting Checked from code raises nothing.
''' </summary>
Public Class LogInCheckBox
    Inherits Control

    Public Event CheckedChanged(sender As Object)

    Private _checked As Boolean
    Private _baseColour As Color = Color.FromArgb(42, 42, 42)
    Private _borderColour As Color = Color.FromArgb(35, 35, 35)
    Private _checkedColour As Color = Color.FromArgb(173, 173, 174)
    Private _fontColour As Color = Color.White

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
        Size = New Size(100, 22)
    End Sub

    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            _checked = value
            Invalidate()
        End Set
    End Property

    Public Property BaseColour As Color
        Get
            Return _baseColour
        End Get
        Set(value As Color)
            _baseColour = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColour As Color
        Get
            Return _borderColour
        End Get
        Set(value As Color)
            _borderColour = value
            Invalidate()
        End Set
    End Property

    Public Property CheckedColour As Color
        Get
            Return _checkedColour
        End Get
        Set(value As Color)
            _checkedColour = value
            Invalidate()
        End Set
    End Property

    Public Property FontColour As Color
        Get
            Return _fontColour
        End Get
        Set(value As Color)
            _fontColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        If LogInPaint.NotLeftClick(e) Then Return
        _checked = Not _checked
        Invalidate()
        RaiseEvent CheckedChanged(Me)
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim box As New Rectangle(2, (Height - 14) \ 2, 14, 14)
        LogInPaint.Fill(g, If(Enabled, _baseColour, LogInPaint.Grey(_baseColour)), box)
        LogInPaint.Frame(g, _borderColour, box)
        If _checked Then
            Dim c As Color = If(Enabled, _checkedColour, LogInPaint.Grey(_checkedColour))
            Dim oldMode = g.SmoothingMode
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using p As New Pen(c, 2.0F)
                g.DrawLines(p, New Point() {New Point(box.X + 3, box.Y + 7), New Point(box.X + 6, box.Y + 10), New Point(box.X + 11, box.Y + 3)})
            End Using
            g.SmoothingMode = oldMode
        End If
        LogInPaint.Text(g, Text, Font, If(Enabled, _fontColour, Color.Gray),
                        New Rectangle(box.Right + 5, 0, Math.Max(0, Width - box.Right - 5), Height), StringAlignment.Near)
    End Sub

End Class

''' <summary>
''' An ON/OFF switch. Toggled (0) shows a ToggledColour knob on the right and "ON" in TextColour;
''' NotToggled (1) shows the knob on the left and "OFF" in NonToggledTextColourderColour.
''' A left click flips Toggled, repaints, then raises Click, so Click handlers read the new state.
''' Setting Toggled from code only repaints.
''' </summary>
Public Class LogInOnOffSwitch
    Inherits Control

    Public Enum Toggles
        Toggled = 0
        NotToggled = 1
    End Enum

    Private _toggled As Toggles = Toggles.NotToggled
    Private _baseColour As Color = Color.FromArgb(42, 42, 42)
    Private _borderColour As Color = Color.FromArgb(35, 35, 35)
    Private _textColour As Color = Color.White
    Private _nonToggledTextColour As Color = Color.DimGray
    Private _toggledColour As Color = Color.FromArgb(23, 119, 151)

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
        Size = New Size(75, 23)
    End Sub

    Public Property Toggled As Toggles
        Get
            Return _toggled
        End Get
        Set(value As Toggles)
            _toggled = value
            Invalidate()
        End Set
    End Property

    Public Property BaseColour As Color
        Get
            Return _baseColour
        End Get
        Set(value As Color)
            _baseColour = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColour As Color
        Get
            Return _borderColour
        End Get
        Set(value As Color)
            _borderColour = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Colour of "ON".</summary>
    Public Property TextColour As Color
        Get
            Return _textColour
        End Get
        Set(value As Color)
            _textColour = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Colour of "OFF" (the name is the one the designer files use).</summary>
    Public Property NonToggledTextColourderColour As Color
        Get
            Return _nonToggledTextColour
        End Get
        Set(value As Color)
            _nonToggledTextColour = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Colour of the knob when on.</summary>
    Public Property ToggledColour As Color
        Get
            Return _toggledColour
        End Get
        Set(value As Color)
            _toggledColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        If LogInPaint.NotLeftClick(e) Then Return
        If _toggled = Toggles.Toggled Then
            _toggled = Toggles.NotToggled
        Else
            _toggled = Toggles.Toggled
        End If
        Invalidate()
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim r As Rectangle = ClientRectangle
        LogInPaint.Fill(g, _baseColour, r)
        Dim half As Integer = Width \ 2
        Dim leftHalf As New Rectangle(0, 0, half, Height)
        Dim rightHalf As New Rectangle(half, 0, Width - half, Height)
        Dim knob As Rectangle
        If _toggled = Toggles.Toggled Then
            knob = rightHalf
            knob.Inflate(-2, -2)
            LogInPaint.Fill(g, If(Enabled, _toggledColour, LogInPaint.Grey(_toggledColour)), knob)
            LogInPaint.Text(g, "ON", Font, If(Enabled, _textColour, Color.Gray), leftHalf, StringAlignment.Center)
        Else
            knob = leftHalf
            knob.Inflate(-2, -2)
            LogInPaint.Fill(g, _borderColour, knob)
            LogInPaint.Text(g, "OFF", Font, If(Enabled, _nonToggledTextColour, Color.Gray), rightHalf, StringAlignment.Center)
        End If
        LogInPaint.Frame(g, _borderColour, r)
    End Sub

End Class
