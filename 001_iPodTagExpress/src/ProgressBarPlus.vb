Imports System.Drawing.Drawing2D

''' <summary>
''' A custom-drawn progress bar: the back colour, the filled part (solid, or a linear gradient
''' through the BarColorBlend stops), an optional border around the rounded outline, and the
''' percentage as text when TextValueFormat asks for it. Properties that only the designer sets
''' (hatch, texture, stripes, shape text, focal points ...) are kept but not drawn.
''' </summary>
Friend Class ProgressBarPlus
    Inherits Control

    Public Enum FillMode
        Full
    End Enum

    Public Enum FillStyle
        Solid
        GradientLinear
    End Enum

    Public Enum ProgressStyle
        Bar
    End Enum

    Public Enum BorderSides
        Both
    End Enum

    Public Enum Orientation2
        Horizontal
    End Enum

    Public Enum ShapeKind
        Rectangle
    End Enum

    Public Enum TextEffect
        None
    End Enum

    Public Enum TextDirection
        Up_Right
    End Enum

    Public Enum TextPosition
        OverBar
    End Enum

    Public Enum LabelFormat
        None
        FormatStrPercent
    End Enum

    Private _value As Integer
    Private _maximum As Integer = 100

    Public Property BarBackColor As Color = Color.White
    Public Property BarColorBlend As ColorBlendInfo
    Public Property BarColorSolid As Color = SystemColors.Highlight
    Public Property BarColorSolidB As Color = Color.White
    Public Property BarFillMode As FillMode
    Public Property BarLength As Integer
    Public Property BarPadding As Padding
    Public Property BarStyleFill As FillStyle
    Public Property BarStyleHatch As HatchStyle
    Public Property BarStyleLinear As LinearGradientMode
    Public Property BarStyleTexture As Image
    Public Property BarStyleWrapMode As WrapMode
    Public Property BarType As ProgressStyle
    Public Property Border As Boolean = True
    Public Property BorderColor As Color = Color.Gray
    Public Property BorderWidth As Integer = 1
    Public ReadOnly Property Corners As New ProgBar.CornersProperty
    Public Property EdgeSides As BorderSides
    Public Property FocalPoints As GradientPoints
    Public Property Orientation As Orientation2
    Public Property Shape As ShapeKind
    Public Property ShapeTextEffect As TextEffect
    Public Property ShapeTextFont As Font
    Public Property ShapeTextRotate As Boolean
    Public Property StripeDirection As TextDirection
    Public Property StripeSpacing As Single
    Public Property StripeWidth As Integer
    Public Property TextAlignment As StringAlignment = StringAlignment.Center
    Public Property TextAlignmentVert As StringAlignment = StringAlignment.Center
    Public Property TextFormat As String
    Public Property TextPlacement As TextPosition
    Public Property TextStyle As TextEffect
    Public Property TextValueFormat As LabelFormat

    Public Sub New()
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            _value = value
            Me.Invalidate()
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return _maximum
        End Get
        Set(ByVal value As Integer)
            _maximum = value
            Me.Invalidate()
        End Set
    End Property

    ' The main form drives its bar through these: SetValue(0) empties the bar before a run,
    ' SetMaximum gives the number of steps, SetValue reports the steps done.
    Public Function GetValue() As Integer
        Return Me.Value
    End Function

    Public Sub SetValue(ByVal value As Integer)
        Me.Value = value
    End Sub

    Public Sub SetMaximum(ByVal value As Integer)
        Me.Maximum = value
    End Sub

    ''' <summary>
    ''' The filled share, 0 to 1; a Maximum of zero or less shows an empty bar.
    ''' </summary>
    Private Function Fraction() As Single
        If _maximum <= 0 Then Return 0
        Return Math.Max(0.0F, Math.Min(1.0F, CSng(_value / _maximum)))
    End Function

    Private Function CreateBarBrush(ByVal bounds As Rectangle) As Brush
        If Me.BarStyleFill = FillStyle.GradientLinear Then
            ' One pixel larger all round, so the gradient does not wrap onto the bar's edge rows.
            Dim br As New LinearGradientBrush(Rectangle.Inflate(bounds, 1, 1), Me.BarColorSolid, Me.BarColorSolidB, Me.BarStyleLinear)
            If Me.BarColorBlend IsNot Nothing AndAlso Me.BarColorBlend.GetColors() IsNot Nothing Then
                Dim blend As New ColorBlend()
                blend.Colors = Me.BarColorBlend.GetColors()
                blend.Positions = Me.BarColorBlend.GetPositions()
                br.InterpolationColors = blend
            End If
            Return br
        End If
        Return New SolidBrush(Me.BarColorSolid)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim outline As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
        If outline.Width < 1 OrElse outline.Height < 1 Then Return

        g.Clear(Me.BackColor)
        Using path As GraphicsPath = Me.Corners.GetPath(outline)
            Using back As New SolidBrush(Me.BarBackColor)
                g.FillPath(back, path)
            End Using

            Dim inner As New Rectangle(Me.BarPadding.Left, Me.BarPadding.Top, Me.Width - Me.BarPadding.Horizontal, Me.Height - Me.BarPadding.Vertical)
            Dim filled As New Rectangle(inner.X, inner.Y, CInt(inner.Width * Fraction()), inner.Height)
            If filled.Width > 0 AndAlso filled.Height > 0 Then
                Using br As Brush = CreateBarBrush(inner)
                    g.SetClip(path)
                    g.FillRectangle(br, filled)
                    g.ResetClip()
                End Using
            End If

            If Me.TextValueFormat = LabelFormat.FormatStrPercent Then
                Using fmt As New StringFormat(), textBrush As New SolidBrush(Me.ForeColor)
                    fmt.Alignment = Me.TextAlignment
                    fmt.LineAlignment = Me.TextAlignmentVert
                    g.DrawString(CInt(Math.Floor(Fraction() * 100)) & "%", Me.Font, textBrush, Me.ClientRectangle, fmt)
                End Using
            End If

            If Me.Border AndAlso Me.BorderWidth > 0 Then
                Using pen As New Pen(Me.BorderColor, Me.BorderWidth)
                    g.SmoothingMode = SmoothingMode.AntiAlias
                    g.DrawPath(pen, path)
                End Using
            End If
        End Using
    End Sub
End Class

''' <summary>
''' Centre and focus scales of the bar's path gradient, as the designer stores them.
''' </summary>
Friend Class GradientPoints
    Public Property CenterPoint As PointF
    Public Property FocusScales As PointF
End Class

Namespace ProgBar

    ''' <summary>
    ''' Corner radii of a bar's outline, in pixels. Setting All sets the four corners.
    ''' </summary>
    Friend Class CornersProperty
        Public Property UpperLeft As Integer
        Public Property UpperRight As Integer
        Public Property LowerLeft As Integer
        Public Property LowerRight As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal upperLeft As Short, ByVal upperRight As Short, ByVal lowerLeft As Short, ByVal lowerRight As Short)
            Me.UpperLeft = upperLeft
            Me.UpperRight = upperRight
            Me.LowerLeft = lowerLeft
            Me.LowerRight = lowerRight
        End Sub

        Public WriteOnly Property All As Integer
            Set(ByVal value As Integer)
                Me.UpperLeft = value
                Me.UpperRight = value
                Me.LowerLeft = value
                Me.LowerRight = value
            End Set
        End Property

        ''' <summary>
        ''' The outline of bounds with these corners rounded (a corner of 0 stays square).
        ''' </summary>
        Public Function GetPath(ByVal bounds As Rectangle) As Drawing2D.GraphicsPath
            Dim path As New Drawing2D.GraphicsPath()
            AddCorner(path, bounds.X, bounds.Y, Me.UpperLeft, 180)
            AddCorner(path, bounds.Right - 2 * Me.UpperRight, bounds.Y, Me.UpperRight, 270)
            AddCorner(path, bounds.Right - 2 * Me.LowerRight, bounds.Bottom - 2 * Me.LowerRight, Me.LowerRight, 0)
            AddCorner(path, bounds.X, bounds.Bottom - 2 * Me.LowerLeft, Me.LowerLeft, 90)
            path.CloseFigure()
            Return path
        End Function

        Private Shared Sub AddCorner(ByVal path As Drawing2D.GraphicsPath, ByVal x As Integer, ByVal y As Integer, ByVal radius As Integer, ByVal startAngle As Single)
            If radius > 0 Then
                path.AddArc(x, y, 2 * radius, 2 * radius, startAngle, 90)
            Else
                path.AddLine(x, y, x, y)
            End If
        End Sub
    End Class

End Namespace
