''' <summary>
''' Fills the panel's client area with a linear gradient from ForeColor to BackColor at the set
''' angle, and draws one centred text over it. Each appearance setter, control creation, resize and
''' back colour change rebuilds the shared gradient brush through RefreshBrush. RefreshBrush also
''' invalidates the panel and its children, and painting only reuses that brush.
''' SetSuspendLayout(True) freezes resize handling, and layout runs only once the panel has a
''' parent.
''' </summary>
Public NotInheritable Class GradientPanel
    Inherits Panel

    Private _gradientAngle As Single
    ''' <summary>
    ''' This solid brush serves until OnCreateControl replaces it with the gradient, so painting has
    ''' a brush before the control is created.
    ''' </summary>
    Private _brush As Brush = New SolidBrush(SystemColors.Control)
    Private _initialized As Boolean = False
    Private _suspendLayout As Boolean = False
    Private _text As String = String.Empty
    Private _textColor As Color = Color.FromKnownColor(KnownColor.ControlDarkDark)
    Private _textFont As Font = New Font(StringResolver.ResolveString(-1449064828), 12.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
    Private _textOffsetY As Integer = 0

    Public Sub New()
        ' User painting with double buffering is enabled because the whole background is repainted
        ' on every paint.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
    End Sub

    Public Function GetGradientAngle() As Single
        Return _gradientAngle
    End Function

    Public Sub SetGradientAngle(ByVal value As Single)
        _gradientAngle = value
        RefreshBrush()
    End Sub

    Public Overrides Property ForeColor() As Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal value As Color)
            MyBase.ForeColor = value
            RefreshBrush()
        End Set
    End Property

    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal value As Color)
            MyBase.BackColor = value
            RefreshBrush()
        End Set
    End Property

    Public Function GetSuspendLayout() As Boolean
        Return _suspendLayout
    End Function

    Public Sub SetSuspendLayout(ByVal value As Boolean)
        _suspendLayout = value
    End Sub

    Public Function GetText() As String
        Return _text
    End Function

    Public Sub SetText(ByVal value As String)
        _text = value
        RefreshBrush()
    End Sub

    Public Function GetTextColor() As Color
        Return _textColor
    End Function

    Public Sub SetTextColor(ByVal value As Color)
        _textColor = value
        RefreshBrush()
    End Sub

    Public Function GetTextFont() As Font
        Return _textFont
    End Function

    Public Sub SetTextFont(ByVal value As Font)
        _textFont = value
        RefreshBrush()
    End Sub

    Public Function GetTextOffsetY() As Integer
        Return _textOffsetY
    End Function

    Public Sub SetTextOffsetY(ByVal value As Integer)
        ' Unlike the other setters, this one does not repaint; the new offset shows at the next
        ' repaint.
        _textOffsetY = value
    End Sub

    Private Sub RefreshBrush()
        ' The old brush is disposed before it is replaced, so a GDI+ brush is not left alive on
        ' every rebuild.
        If _brush IsNot Nothing Then _brush.Dispose()
        ' LinearGradientBrush throws on a client rectangle with zero width or height.
        ' isAngleScaleable True lets the angle follow the rectangle's proportions.
        _brush = New Drawing2D.LinearGradientBrush(Me.ClientRectangle, ForeColor, BackColor, _gradientAngle, True)
        Me.Invalidate(True)
    End Sub

    Protected Overrides Sub OnCreateControl()
        RefreshBrush()
        MyBase.OnCreateControl()
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        If Me.Parent IsNot Nothing Then MyBase.OnLayout(e)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        MyBase.OnPaintBackground(e)
        e.Graphics.FillRectangle(_brush, Me.ClientRectangle)
        Using Sf As New StringFormat, textBrush As New SolidBrush(_textColor)
            With Sf
                .Alignment = StringAlignment.Center
                .LineAlignment = StringAlignment.Center
                ' The text is centred on a point at half the client size plus the Y offset. For
                ' example, a 101x60 client with offset 5 gives (50, 35), because Convert.ToInt32
                ' rounds 50.5 to the even 50.
                e.Graphics.DrawString(_text, _textFont, textBrush, Convert.ToInt32(Me.ClientSize.Width / 2), Convert.ToInt32(Me.ClientSize.Height / 2) + _textOffsetY, Sf)
            End With
        End Using
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        ' While suspended, the brush is not rebuilt and the base OnResize is not called, so Resize
        ' handlers are skipped too.
        If _suspendLayout Then
        Else
            Try
                ' A failure to build the brush, as at zero size, is ignored and the resize
                ' continues.
                RefreshBrush()
            Catch ex As Exception
            End Try
            MyBase.OnResize(e)
        End If
    End Sub

    ''' <summary>
    ''' A back colour picked up from the parent does not pass through the BackColor setter, so it
    ''' reaches the gradient through this override.
    ''' </summary>
    Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
        MyBase.OnBackColorChanged(e)
        RefreshBrush()
    End Sub
End Class
