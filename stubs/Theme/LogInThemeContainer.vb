' Stands in for the third-party "LogIn" theme controls (LogInThemeContainer, the window frame),
' which cannot be had. Written from its callers in src/ (Form1, Form4, Form_Timer, focus_panel
' designers); only the members they use.

''' <summary>
''' The frame of a borderless form: docked to fill it, it draws a title bar with the form's title,
''' the form icon and the close / maximise / minimise buttons, and the body behind the child
''' controls. Dragging the title bar moves the form. The child controls keep the absolute
''' locations the designer gives them (no padding), so the title bar is the top TitleHeight pixels.
''' </summary>
Public Class LogInThemeContainer
    Inherits ContainerControl

    Public Enum __CloseChoice
        Form
        Application
    End Enum

    Private Enum TitleButton
        None
        Close
        Maximize
        Minimize
    End Enum

    Private Const TitleHeight As Integer = 32
    Private Const ButtonWidth As Integer = 30

    Private _baseColour As Color = Color.FromArgb(35, 35, 35)
    Private _borderColour As Color = Color.FromArgb(60, 60, 60)
    Private _containerColour As Color = Color.FromArgb(54, 54, 54)
    Private _fontColour As Color = Color.White
    Private _hoverColour As Color = Color.FromArgb(42, 42, 42)
    Private _fontSize As Short = 12
    Private _allowClose As Boolean = True
    Private _allowMaximize As Boolean = False
    Private _allowMinimize As Boolean = True
    Private _showIcon As Boolean = True
    Private _closeChoice As __CloseChoice = __CloseChoice.Application

    Private _hot As TitleButton = TitleButton.None
    Private _pressed As TitleButton = TitleButton.None
    Private _dragging As Boolean = False
    Private _dragStart As Point
    Private _formStart As Point
    Private _maximized As Boolean = False
    Private _restoreBounds As Rectangle

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                 ControlStyles.SupportsTransparentBackColor, True)
        BackColor = _baseColour
    End Sub

#Region "Properties"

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

    Public Property ContainerColour As Color
        Get
            Return _containerColour
        End Get
        Set(value As Color)
            _containerColour = value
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

    ''' <summary>Size in points of the title text.</summary>
    Public Property FontSize As Short
        Get
            Return _fontSize
        End Get
        Set(value As Short)
            _fontSize = value
            Invalidate()
        End Set
    End Property

    Public Property AllowClose As Boolean
        Get
            Return _allowClose
        End Get
        Set(value As Boolean)
            _allowClose = value
            Invalidate()
        End Set
    End Property

    Public Property AllowMaximize As Boolean
        Get
            Return _allowMaximize
        End Get
        Set(value As Boolean)
            _allowMaximize = value
            Invalidate()
        End Set
    End Property

    Public Property AllowMinimize As Boolean
        Get
            Return _allowMinimize
        End Get
        Set(value As Boolean)
            _allowMinimize = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Draws the parent form's icon at the left of the title.</summary>
    Public Property ShowIcon As Boolean
        Get
            Return _showIcon
        End Get
        Set(value As Boolean)
            _showIcon = value
            Invalidate()
        End Set
    End Property

    ''' <summary>What the close button does: close the form, or end the program.</summary>
    Public Property CloseChoice As __CloseChoice
        Get
            Return _closeChoice
        End Get
        Set(value As __CloseChoice)
            _closeChoice = value
        End Set
    End Property

    ''' <summary>Dragging the title bar moves the form.</summary>
    Public Property Movable As Boolean = True

    ''' <summary>
    ''' Kept as set; the callers all set False and the frame offers no resizing of its own.
    ''' </summary>
    Public Property Sizable As Boolean = False

    ''' <summary>
    ''' The maximise button makes the form fill the screen's working area (leaving the taskbar
    ''' visible) rather than the whole screen.
    ''' </summary>
    Public Property SmartBounds As Boolean = True

#End Region

    Private ReadOnly Property HostForm As Form
        Get
            Return FindForm()
        End Get
    End Property

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        Dim f As Form = TryCast(Parent, Form)
        If f IsNot Nothing Then
            f.FormBorderStyle = FormBorderStyle.None
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate(New Rectangle(0, 0, Width, TitleHeight))
    End Sub

#Region "Title buttons"

    ' The buttons sit at the top right, from right to left: close, maximise, minimise, each
    ' present only when allowed.
    Private Function ButtonRect(b As TitleButton) As Rectangle
        Dim x As Integer = Width - 1
        For Each candidate As TitleButton In {TitleButton.Close, TitleButton.Maximize, TitleButton.Minimize}
            If IsShown(candidate) Then
                x -= ButtonWidth
                If candidate = b Then Return New Rectangle(x, 1, ButtonWidth, TitleHeight - 2)
            End If
        Next
        Return Rectangle.Empty
    End Function

    Private Function IsShown(b As TitleButton) As Boolean
        Select Case b
            Case TitleButton.Close : Return _allowClose
            Case TitleButton.Maximize : Return _allowMaximize
            Case TitleButton.Minimize : Return _allowMinimize
        End Select
        Return False
    End Function

    Private Function ButtonAt(p As Point) As TitleButton
        For Each b As TitleButton In {TitleButton.Close, TitleButton.Maximize, TitleButton.Minimize}
            If IsShown(b) AndAlso ButtonRect(b).Contains(p) Then Return b
        Next
        Return TitleButton.None
    End Function

    Private Sub DoButton(b As TitleButton)
        Dim f As Form = HostForm
        Select Case b
            Case TitleButton.Close
                If _closeChoice = __CloseChoice.Application Then
                    Application.Exit()
                ElseIf f IsNot Nothing Then
                    f.Close()
                End If
            Case TitleButton.Minimize
                If f IsNot Nothing Then f.WindowState = FormWindowState.Minimized
            Case TitleButton.Maximize
                If f IsNot Nothing Then
                    If _maximized Then
                        If f.WindowState = FormWindowState.Maximized Then f.WindowState = FormWindowState.Normal
                        f.Bounds = _restoreBounds
                        _maximized = False
                    Else
                        _restoreBounds = f.Bounds
                        If SmartBounds Then
                            f.Bounds = Screen.FromControl(f).WorkingArea
                        Else
                            f.WindowState = FormWindowState.Maximized
                        End If
                        _maximized = True
                    End If
                End If
        End Select
    End Sub

#End Region

#Region "Mouse"

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button <> MouseButtons.Left Then Return
        Dim b As TitleButton = ButtonAt(e.Location)
        If b <> TitleButton.None Then
            _pressed = b
            Invalidate(New Rectangle(0, 0, Width, TitleHeight))
        ElseIf e.Y < TitleHeight AndAlso Movable Then
            Dim f As Form = HostForm
            If f IsNot Nothing AndAlso f.WindowState = FormWindowState.Normal AndAlso Not _maximized Then
                _dragging = True
                _dragStart = Cursor.Position
                _formStart = f.Location
            End If
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If _dragging Then
            Dim f As Form = HostForm
            If f IsNot Nothing Then
                Dim now As Point = Cursor.Position
                f.Location = New Point(_formStart.X + now.X - _dragStart.X, _formStart.Y + now.Y - _dragStart.Y)
            End If
            Return
        End If
        Dim b As TitleButton = ButtonAt(e.Location)
        If b <> _hot Then
            _hot = b
            Invalidate(New Rectangle(0, 0, Width, TitleHeight))
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        _dragging = False
        Dim b As TitleButton = _pressed
        _pressed = TitleButton.None
        Invalidate(New Rectangle(0, 0, Width, TitleHeight))
        If b <> TitleButton.None AndAlso ButtonAt(e.Location) = b Then
            DoButton(b)
        End If
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        If _hot <> TitleButton.None Then
            _hot = TitleButton.None
            Invalidate(New Rectangle(0, 0, Width, TitleHeight))
        End If
    End Sub

#End Region

#Region "Drawing"

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Using b As New SolidBrush(_baseColour)
            g.FillRectangle(b, ClientRectangle)
        End Using
        Using b As New SolidBrush(_containerColour)
            g.FillRectangle(b, New Rectangle(2, TitleHeight, Width - 4, Height - TitleHeight - 2))
        End Using
        Using p As New Pen(_borderColour)
            g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using

        ' Icon and title
        Dim textLeft As Integer = 10
        Dim f As Form = HostForm
        If _showIcon AndAlso f IsNot Nothing AndAlso f.Icon IsNot Nothing Then
            Try
                Using small As New Icon(f.Icon, New Size(16, 16))
                    g.DrawIcon(small, New Rectangle(8, (TitleHeight - 16) \ 2, 16, 16))
                End Using
                textLeft = 30
            Catch
                ' An icon that cannot be drawn leaves the title where it is.
            End Try
        End If
        Dim titleRight As Integer = Width - 1
        For Each tb As TitleButton In {TitleButton.Close, TitleButton.Maximize, TitleButton.Minimize}
            If IsShown(tb) Then titleRight -= ButtonWidth
        Next
        Using titleFont As New Font(Font.FontFamily, CSng(Math.Max(1, CInt(_fontSize))), FontStyle.Regular, GraphicsUnit.Point)
            Using b As New SolidBrush(_fontColour)
                Using sf As New StringFormat()
                    sf.LineAlignment = StringAlignment.Center
                    sf.Trimming = StringTrimming.EllipsisCharacter
                    sf.FormatFlags = StringFormatFlags.NoWrap
                    g.DrawString(Text, titleFont, b, New RectangleF(textLeft, 0, Math.Max(0, titleRight - textLeft), TitleHeight), sf)
                End Using
            End Using
        End Using

        ' Buttons
        For Each tb As TitleButton In {TitleButton.Close, TitleButton.Maximize, TitleButton.Minimize}
            If Not IsShown(tb) Then Continue For
            Dim r As Rectangle = ButtonRect(tb)
            If tb = _hot OrElse tb = _pressed Then
                Using b As New SolidBrush(_hoverColour)
                    g.FillRectangle(b, r)
                End Using
            End If
            Dim cx As Integer = r.X + r.Width \ 2
            Dim cy As Integer = r.Y + r.Height \ 2
            Using p As New Pen(_fontColour, 1.5F)
                Select Case tb
                    Case TitleButton.Close
                        g.DrawLine(p, cx - 5, cy - 5, cx + 5, cy + 5)
                        g.DrawLine(p, cx + 5, cy - 5, cx - 5, cy + 5)
                    Case TitleButton.Maximize
                        g.DrawRectangle(p, cx - 5, cy - 5, 10, 10)
                    Case TitleButton.Minimize
                        g.DrawLine(p, cx - 5, cy + 4, cx + 5, cy + 4)
                End Select
            End Using
        Next
    End Sub

#End Region

End Class
