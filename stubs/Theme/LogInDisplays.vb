' Stands in for the third-party "LogIn" theme controls (LogInLabel, LogInGroupBox, LogInSeperator,
' LogInStatusBar, LogInRadialProgressBar, LogInPaginator, LogInContextMenu), which cannot be had.
' Written from their callers in src/; only the members they use.

''' <summary>
''' A Label whose text is drawn in FontColour. The designer sets FontColour and then ForeColor,
''' and the code recolours labels through ForeColor (RUNNING in red), so whichever of the two was
''' set last is the colour drawn; an empty FontColour falls back to ForeColor.
''' </summary>
Public Class LogInLabel
    Inherits Label

    Private _fontColour As Color = Color.Empty

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property FontColour As Color
        Get
            Return _fontColour
        End Get
        Set(value As Color)
            _fontColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnForeColorChanged(e As EventArgs)
        _fontColour = ForeColor
        MyBase.OnForeColorChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim c As Color = If(_fontColour.IsEmpty, ForeColor, _fontColour)
        If Not Enabled Then c = Color.Gray
        Dim flags As TextFormatFlags = TextFormatFlags.NoPrefix
        Select Case TextAlign
            Case ContentAlignment.TopLeft : flags = flags Or TextFormatFlags.Top Or TextFormatFlags.Left
            Case ContentAlignment.TopCenter : flags = flags Or TextFormatFlags.Top Or TextFormatFlags.HorizontalCenter
            Case ContentAlignment.TopRight : flags = flags Or TextFormatFlags.Top Or TextFormatFlags.Right
            Case ContentAlignment.MiddleLeft : flags = flags Or TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
            Case ContentAlignment.MiddleCenter : flags = flags Or TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter
            Case ContentAlignment.MiddleRight : flags = flags Or TextFormatFlags.VerticalCenter Or TextFormatFlags.Right
            Case ContentAlignment.BottomLeft : flags = flags Or TextFormatFlags.Bottom Or TextFormatFlags.Left
            Case ContentAlignment.BottomCenter : flags = flags Or TextFormatFlags.Bottom Or TextFormatFlags.HorizontalCenter
            Case ContentAlignment.BottomRight : flags = flags Or TextFormatFlags.Bottom Or TextFormatFlags.Right
        End Select
        If Not AutoSize Then flags = flags Or TextFormatFlags.WordBreak
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, c, flags)
    End Sub

End Class

''' <summary>
''' A box for other controls: MainColour body, a HeaderColour band with the Text in TextColour
''' (recoloured at run time), framed in BorderColour.
''' </summary>
Public Class LogInGroupBox
    Inherits Panel

    Private Const HeaderHeight As Integer = 26

    Private _borderColour As Color = Color.FromArgb(35, 35, 35)
    Private _headerColour As Color = Color.FromArgb(42, 42, 42)
    Private _mainColour As Color = Color.FromArgb(47, 47, 47)
    Private _textColour As Color = Color.White

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property BorderColour As Color
        Get
            Return _borderColour
        End Get
        Set(value As Color)
            _borderColour = value
            Invalidate()
        End Set
    End Property

    Public Property HeaderColour As Color
        Get
            Return _headerColour
        End Get
        Set(value As Color)
            _headerColour = value
            Invalidate()
        End Set
    End Property

    Public Property MainColour As Color
        Get
            Return _mainColour
        End Get
        Set(value As Color)
            _mainColour = value
            Invalidate()
        End Set
    End Property

    Public Property TextColour As Color
        Get
            Return _textColour
        End Get
        Set(value As Color)
            _textColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim r As Rectangle = ClientRectangle
        LogInPaint.Fill(g, _mainColour, r)
        Dim header As New Rectangle(0, 0, Width, Math.Min(HeaderHeight, Height))
        LogInPaint.Fill(g, _headerColour, header)
        Using p As New Pen(_borderColour)
            g.DrawLine(p, 0, header.Bottom, Width, header.Bottom)
        End Using
        LogInPaint.Frame(g, _borderColour, r)
        LogInPaint.Text(g, Text, Font, _textColour, New Rectangle(8, 0, Math.Max(0, Width - 16), header.Height), StringAlignment.Near)
    End Sub

End Class

''' <summary>A line in SeperatorColour, Thickness pixels wide, across the middle of the control.</summary>
Public Class LogInSeperator
    Inherits Control

    Public Enum Style
        Horizontal
        Verticle
    End Enum

    Private _alignment As Style = Style.Horizontal
    Private _thickness As Single = 1.0F
    Private _seperatorColour As Color = Color.FromArgb(35, 35, 35)

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property Alignment As Style
        Get
            Return _alignment
        End Get
        Set(value As Style)
            _alignment = value
            Invalidate()
        End Set
    End Property

    Public Property Thickness As Single
        Get
            Return _thickness
        End Get
        Set(value As Single)
            _thickness = value
            Invalidate()
        End Set
    End Property

    Public Property SeperatorColour As Color
        Get
            Return _seperatorColour
        End Get
        Set(value As Color)
            _seperatorColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If _thickness <= 0 Then Return
        Using p As New Pen(_seperatorColour, _thickness)
            If _alignment = Style.Horizontal Then
                Dim y As Single = Height / 2.0F
                e.Graphics.DrawLine(p, 0, y, Width, y)
            Else
                Dim x As Single = Width / 2.0F
                e.Graphics.DrawLine(p, x, 0, x, Height)
            End If
        End Using
    End Sub

End Class

''' <summary>
''' A status bar: BaseColour, a small RectangleColor square (the connection state), and the Text
''' in TextColour placed by Alignment, on one or two lines; a BorderColour frame (ShowBorder) and a
''' line between the square and the text (ShowLine).
''' </summary>
Public Class LogInStatusBar
    Inherits Control

    Public Enum Alignments
        Left
        Center
        Right
    End Enum

    Public Enum LinesCount
        One = 1
        Two = 2
    End Enum

    Private _alignment As Alignments = Alignments.Left
    Private _lines As LinesCount = LinesCount.One
    Private _baseColour As Color = Color.FromArgb(42, 42, 42)
    Private _borderColour As Color = Color.FromArgb(35, 35, 35)
    Private _rectangleColor As Color = Color.Red
    Private _textColour As Color = Color.White
    Private _showBorder As Boolean = True
    Private _showLine As Boolean = True

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property Alignment As Alignments
        Get
            Return _alignment
        End Get
        Set(value As Alignments)
            _alignment = value
            Invalidate()
        End Set
    End Property

    Public Property LinesToShow As LinesCount
        Get
            Return _lines
        End Get
        Set(value As LinesCount)
            _lines = value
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

    Public Property RectangleColor As Color
        Get
            Return _rectangleColor
        End Get
        Set(value As Color)
            _rectangleColor = value
            Invalidate()
        End Set
    End Property

    Public Property TextColour As Color
        Get
            Return _textColour
        End Get
        Set(value As Color)
            _textColour = value
            Invalidate()
        End Set
    End Property

    Public Property ShowBorder As Boolean
        Get
            Return _showBorder
        End Get
        Set(value As Boolean)
            _showBorder = value
            Invalidate()
        End Set
    End Property

    Public Property ShowLine As Boolean
        Get
            Return _showLine
        End Get
        Set(value As Boolean)
            _showLine = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        LogInPaint.Fill(g, _baseColour, ClientRectangle)
        Dim side As Integer = Math.Max(4, Math.Min(10, Height - 8))
        Dim square As New Rectangle(8, (Height - side) \ 2, side, side)
        LogInPaint.Fill(g, _rectangleColor, square)
        Dim textLeft As Integer = square.Right + 8
        If _showLine Then
            Using p As New Pen(_borderColour)
                g.DrawLine(p, square.Right + 5, 4, square.Right + 5, Height - 5)
            End Using
            textLeft += 2
        End If
        Dim h As StringAlignment = StringAlignment.Near
        If _alignment = Alignments.Center Then h = StringAlignment.Center
        If _alignment = Alignments.Right Then h = StringAlignment.Far
        Dim s As String = Text
        If _lines = LinesCount.One AndAlso s IsNot Nothing Then s = s.Replace(vbCr, " ").Replace(vbLf, " ")
        LogInPaint.Text(g, s, Font, _textColour, New Rectangle(textLeft, 0, Math.Max(0, Width - textLeft - 6), Height),
                        h, StringAlignment.Center, _lines = LinesCount.Two)
        If _showBorder Then LogInPaint.Frame(g, _borderColour, ClientRectangle)
    End Sub

End Class

''' <summary>
''' A gauge: an arc from StartingAngle through RotationAngle degrees in BaseColour, the part for
''' Value out of Maximum drawn over it in ProgressColour, edged in BorderColour.
''' </summary>
Public Class LogInRadialProgressBar
    Inherits Control

    Private _value As Integer = 0
    Private _maximum As Integer = 100
    Private _startingAngle As Integer = 110
    Private _rotationAngle As Integer = 255
    Private _baseColour As Color = Color.FromArgb(42, 42, 42)
    Private _borderColour As Color = Color.FromArgb(35, 35, 35)
    Private _progressColour As Color = Color.FromArgb(23, 119, 151)

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    ''' <summary>Kept within 0..Maximum.</summary>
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

    Public Property StartingAngle As Integer
        Get
            Return _startingAngle
        End Get
        Set(value As Integer)
            _startingAngle = value
            Invalidate()
        End Set
    End Property

    Public Property RotationAngle As Integer
        Get
            Return _rotationAngle
        End Get
        Set(value As Integer)
            _rotationAngle = value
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

    Public Property ProgressColour As Color
        Get
            Return _progressColour
        End Get
        Set(value As Color)
            _progressColour = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim side As Integer = Math.Min(Width, Height)
        Dim thick As Single = Math.Max(3.0F, side / 8.0F)
        Dim inset As Single = thick / 2.0F + 2.0F
        Dim r As New RectangleF((Width - side) / 2.0F + inset, (Height - side) / 2.0F + inset, side - 2 * inset, side - 2 * inset)
        If r.Width <= 0 OrElse r.Height <= 0 Then Return
        Dim oldMode = g.SmoothingMode
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using edge As New Pen(_borderColour, thick + 2.0F)
            g.DrawArc(edge, r, _startingAngle, _rotationAngle)
        End Using
        Using basePen As New Pen(_baseColour, thick)
            g.DrawArc(basePen, r, _startingAngle, _rotationAngle)
        End Using
        If _value > 0 Then
            Dim sweep As Single = CSng(_rotationAngle * CDbl(_value) / _maximum)
            Using prog As New Pen(_progressColour, thick)
                g.DrawArc(prog, r, _startingAngle, sweep)
            End Using
        End If
        g.SmoothingMode = oldMode
    End Sub

End Class

''' <summary>
''' A page indicator: NumberOfPages small boxes, the SelectedIndex one filled. With no pages (as
''' the designer sets it) it is a plain bar of its BackColor.
''' </summary>
Public Class LogInPaginator
    Inherits Control

    Private _pages As Byte = 0
    Private _selected As Byte = 0

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Public Property NumberOfPages As Byte
        Get
            Return _pages
        End Get
        Set(value As Byte)
            _pages = value
            Invalidate()
        End Set
    End Property

    Public Property SelectedIndex As Byte
        Get
            Return _selected
        End Get
        Set(value As Byte)
            _selected = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        LogInPaint.Fill(g, BackColor, ClientRectangle)
        If _pages = 0 Then Return
        Dim side As Integer = Math.Max(1, Math.Min(Height - 2, 20))
        Dim x As Integer = 1
        Dim pen As Color = ControlPaint.Light(BackColor)
        For i As Integer = 0 To _pages - 1
            Dim box As New Rectangle(x, (Height - side) \ 2, side, side)
            If i = _selected Then LogInPaint.Fill(g, pen, box)
            LogInPaint.Frame(g, pen, box)
            LogInPaint.Text(g, CStr(i + 1), Font, If(i = _selected, BackColor, pen), box, StringAlignment.Center)
            x += side + 4
        Next
    End Sub

End Class

''' <summary>
''' A context menu drawn dark, with its items' text in FontColour.
''' </summary>
Public Class LogInContextMenu
    Inherits ContextMenuStrip

    Private _fontColour As Color = Color.White

    Public Sub New()
        BackColor = Color.FromArgb(42, 42, 42)
        Renderer = New MenuRenderer(Me)
    End Sub

    Public Property FontColour As Color
        Get
            Return _fontColour
        End Get
        Set(value As Color)
            _fontColour = value
            Invalidate()
        End Set
    End Property

    Private Class MenuRenderer
        Inherits ToolStripProfessionalRenderer

        Private ReadOnly _owner As LogInContextMenu

        Public Sub New(owner As LogInContextMenu)
            _owner = owner
        End Sub

        Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
            LogInPaint.Fill(e.Graphics, _owner.BackColor, New Rectangle(Point.Empty, e.ToolStrip.Size))
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
            LogInPaint.Frame(e.Graphics, ControlPaint.Dark(_owner.BackColor), New Rectangle(Point.Empty, e.ToolStrip.Size))
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            Dim c As Color = If(e.Item.Selected, ControlPaint.Light(_owner.BackColor), _owner.BackColor)
            LogInPaint.Fill(e.Graphics, c, New Rectangle(Point.Empty, e.Item.Size))
        End Sub

        Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
            e.TextColor = If(e.Item.Enabled, _owner.FontColour, Color.Gray)
            MyBase.OnRenderItemText(e)
        End Sub

    End Class

End Class
