Imports System.Runtime.CompilerServices

''' <summary>
''' Represents a progress bar drawn with gradients and a reflection.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.ProgressBar))> _
Friend NotInheritable Class GradientProgressBar

#Region "Constants"

	''' <summary>
	''' Track colours run top to bottom; the segment lines beyond the fill use these as well.
	''' </summary>
	Public Shared ReadOnly DefaultGradientEnd As Color = Color.FromArgb(199, 200, 201)
	Public Shared ReadOnly DefaultGradientStart As Color = Color.WhiteSmoke

	Public Shared ReadOnly DefaultFillStart As Color = Color.FromArgb(102, 144, 252)
	Public Shared ReadOnly DefaultFillEnd As Color = Color.FromArgb(40, 68, 202)

	Public Shared ReadOnly DefaultBorderColor As Color = Color.DarkGray

#End Region

#Region "Fields"

	Private _StepAmount As Single

	Private _Mode As ProgressMode

	Private _TargetValue As Single
	Private _Increase As Boolean

	Private _ValueChanged As EventHandler(Of EventArgs)

	Private _GradientStartColor As Color = DefaultGradientStart
	Private _GradientEndColor As Color = DefaultGradientEnd

	Private _FillStartColor As Color = DefaultFillStart
	Private _FillEndColor As Color = DefaultFillEnd
	Private _BorderColor As Color = DefaultBorderColor

	''' <summary>
	''' Also the offset between each dark segment line and its light partner.
	''' </summary>
	Private _LineWidth As Single = 1.25F
	''' <summary>
	''' Percent, 0 to 100; Bar divides it by 100 to get the reflection's alpha scale.
	''' </summary>
	Private _ReflectionOpacity As Single = 40
	''' <summary>
	''' Percent of the track that is filled.
	''' </summary>
	Private _Value As Single = 50

	Private _SegmentCount As Integer = 10

	Private _Timer As New Timer()
	Private _ValueTimer As New Timer()

#End Region

#Region "Constructor"

	''' <summary>
	''' Initializes a new instance of the <see cref="GradientProgressBar" /> class.
	''' </summary>
	Public Sub New()

		MyBase.New()

		' Each tick repaints the whole bar, so all painting happens in one double-buffered pass to
		' avoid flicker. ResizeRedraw is set because the drawing is scaled to the control size.
		Me.SetStyle((((ControlStyles.UserPaint Or ControlStyles.ResizeRedraw) Or ControlStyles.AllPaintingInWmPaint) Or ControlStyles.OptimizedDoubleBuffer), True)

		InitializeComponent()

		' Set after InitializeComponent, so this size replaces the one from the designer.
		Me.Width = 300
		Me.Height = 50

		' These are Windows Forms timers, so Tick runs on the UI thread and can call Refresh
		' directly.
		AddHandler _Timer.Tick, AddressOf t_Tick

		_Timer.Enabled = False
		_Timer.Interval = 100

		_ValueTimer.Enabled = False
		_ValueTimer.Interval = 75

		AddHandler _ValueTimer.Tick, AddressOf vt_Tick

	End Sub

#End Region

#Region "Events"

	''' <summary>
	''' Adds a handler that is called when the value changes.
	''' </summary>
	<MethodImpl(MethodImplOptions.Synchronized)> _
	Public Sub AddValueChanged(ByVal e As EventHandler(Of EventArgs))
		_ValueChanged = DirectCast([Delegate].Combine(_ValueChanged, e), EventHandler(Of EventArgs))
	End Sub

	''' <summary>
	''' Removes a handler that is called when the value changes.
	''' </summary>
	<MethodImpl(MethodImplOptions.Synchronized)> _
	Public Sub RemoveValueChanged(ByVal e As EventHandler(Of EventArgs))
		_ValueChanged = DirectCast([Delegate].Remove(_ValueChanged, e), EventHandler(Of EventArgs))
	End Sub

#End Region

#Region "Methods"

	''' <summary>
	''' Gets a new <see cref="System.Drawing.Bitmap" /> instance with a copy of the control.
	''' </summary>
	''' <returns>The <see cref="System.Drawing.Bitmap" /> instance with a copy of the control.</returns>
	Public Function CreateSnapshot() As Bitmap

		'Create our image to draw the control in
		Dim b As New Bitmap(Width, Height)
		Dim g As Graphics = Graphics.FromImage(b)
		g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

		'Clear the background
		g.Clear(BackColor)

		'Get the progress bar image
		Dim p As Bitmap = Bar(Width, Height, _Value, _ReflectionOpacity, BackColor)
		g.DrawImage(p, 0, 0)

		'Dispose of the image resources
		g.Dispose()
		p.Dispose()

		'Return the new bitmap instance
		Return b

	End Function

	''' <summary>
	''' Handles the timer tick event for the timer.
	''' </summary>
	''' <param name="sender">The sender.</param>
	''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
	Private Sub t_Tick(ByVal sender As Object, ByVal e As EventArgs)

		' A negative step runs the bar backwards. The value wraps at both ends, so with a step of
		' 2 the values 98 and then 100 are followed by 0.
		_Value += _StepAmount

		If (_Value >= 100) Then
			_Value = 0
		ElseIf _Value < 0 Then
			_Value = 100
		End If

		Refresh()

		' Only this automatic stepping raises ValueChanged; SetProgress and the smooth glide do
		' not.
		If _ValueChanged IsNot Nothing Then
			_ValueChanged.Invoke(Me, EventArgs.Empty)
		End If

	End Sub

	''' <see cref="System.Windows.Forms.Control.OnPaint" />
	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

		'Get the graphics object for the drawing
		Dim g As Graphics = e.Graphics

		'We'd like some nice antialiasing
		g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

		'Clear the background color
		g.Clear(BackColor)

		'Get the progress bar image
		Dim p As Bitmap = Bar(Width, Height, _Value, _ReflectionOpacity, BackColor)
		g.DrawImage(p, 0, 0)
		' The paint Graphics belongs to the event, so only the bitmap built here is disposed.
		p.Dispose()

	End Sub

	''' <summary>
	''' Draws a progress bar in the specified location in the <see cref="Graphics" /> object.
	''' </summary>
	''' <param name="g">The <see cref="Graphics" /> object to draw in.</param>
	''' <param name="x">The x-location to draw at.</param>
	''' <param name="y">The y-location to draw at.</param>
	''' <param name="w">The amount of width to draw.</param>
	''' <param name="h">The amount of height to draw.</param>
	''' <param name="v">The progress value in percent.</param>
	Private Sub DrawBar(ByRef g As Graphics, _
		ByVal x As Single, _
		ByVal y As Single, _
		ByVal w As Single, _
		ByVal h As Single, _
		ByVal v As Single)

		' Lines fall at every multiple of this spacing below the full width. With w = 300 and 10
		' segments there are nine lines, at 30, 60 and so on up to 270. With 0 segments the
		' spacing is infinite and no lines are drawn.
		Dim _lineDivisor As Single = w / _SegmentCount
		' Keeps the full width, because w is overwritten with the fill width further down.
		Dim _lineStop As Single = w

		Dim _sourceRectangle As RectangleF = New RectangleF(x, y, w, h)

		Using _brush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush( _
		_sourceRectangle, _GradientStartColor, _GradientEndColor, 90, False)

			g.FillRectangle(_brush, _sourceRectangle)

		End Using

		Using _pen As Pen = New Pen(_BorderColor, _LineWidth * 2)
			_pen.Alignment = Drawing2D.PenAlignment.Outset
			_pen.LineJoin = Drawing2D.LineJoin.Round

			g.DrawRectangle(_pen, x, y, w, h)

		End Using

		'Determine the fill width of the progress bar
		w = If(v > 0, (v / 100) * w, 0.0F)

		'Draw the filled part of the progress bar
		If w > 0.1F Then

			_sourceRectangle = New RectangleF(x, y, w, h)

			'Draw the fill image
			Using _brush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush( _
			_sourceRectangle, _FillStartColor, _FillEndColor, 90, False)

				g.FillRectangle(_brush, _sourceRectangle)

			End Using

			Using _pen As Pen = New Pen(_BorderColor, _LineWidth)
				_pen.Alignment = Drawing2D.PenAlignment.Inset
				_pen.LineJoin = Drawing2D.LineJoin.Round
				g.DrawLine(_pen, w, y, w, h)

			End Using

		End If

		'Vertical lines
		Using defaultPen As Pen = New Pen(_FillEndColor, _LineWidth), highlightPen As Pen = New Pen(_FillStartColor, _LineWidth)

			defaultPen.Alignment = Drawing2D.PenAlignment.Inset
			defaultPen.LineJoin = Drawing2D.LineJoin.Round

			highlightPen.Alignment = Drawing2D.PenAlignment.Inset
			highlightPen.LineJoin = Drawing2D.LineJoin.Round

			Dim position As Single = _lineDivisor

			While (position < _lineStop)

				' Once a line lies past the fill it takes the track colours. Positions only
				' increase, so the colours never need to switch back.
				If position >= w Then
					defaultPen.Color = _GradientStartColor
					highlightPen.Color = _GradientEndColor
				End If

				g.DrawLine(defaultPen, position, 0, position, h)
				g.DrawLine(highlightPen, position + _LineWidth, 0, position + _LineWidth, h)
				position += _lineDivisor

			End While

		End Using

	End Sub

	''' <summary>
	''' Gets a new <see cref="Bitmap" /> instance containing the progress bar drawing.
	''' </summary>
	''' <param name="w">The new image width.</param>
	''' <param name="h">The new image height.</param>
	''' <param name="v">The progress value in percent.</param>
	''' <returns>The progress bar's <see cref="Bitmap" /> instance.</returns>
	Private Function CreateBar(ByVal w As Integer, ByVal h As Integer, ByVal v As Single) As Bitmap

		Dim _destinationImage As Bitmap = New Bitmap(w, h)
		Dim _destinationGraphics As Graphics = Graphics.FromImage(_destinationImage)

		DrawBar(_destinationGraphics, 0, 0, w, h, v)

		_destinationGraphics.Dispose()

		Return _destinationImage

	End Function

	Private Function CreateFade(ByVal sourceImage As Bitmap, ByVal start As Color, ByVal angle As Single) As Bitmap

		Dim _destinationImage As Bitmap = New Bitmap(sourceImage.Width, sourceImage.Height)
		Dim _destinationGraphics As Graphics = Graphics.FromImage(_destinationImage)

		_destinationGraphics.DrawImage(sourceImage, 0, 0)

		Dim _sourceRectangle As Rectangle = New Rectangle(0, -1, _destinationImage.Width, _destinationImage.Height)

		Using _brush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush( _
		_sourceRectangle, Color.Transparent, start, angle, False)

			_destinationGraphics.FillRectangle(_brush, _sourceRectangle)

		End Using

		_destinationGraphics.Dispose()

		Return _destinationImage

	End Function

	Private Function Bar(ByVal w As Integer, _
		ByVal h As Integer, _
		ByVal v As Single, _
		ByVal o As Single, _
		ByVal c As Color) As Bitmap

		Dim _destinationImage As Bitmap = New Bitmap(w, h)
		Dim _destinationGraphics As Graphics = Graphics.FromImage(_destinationImage)
		_destinationGraphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

		' Fill with the host background first; the reflection fades into this same colour.
		_destinationGraphics.Clear(c)

		' The bar takes the top two thirds of the image. With h = 50 it is 50 - 16 = 34 pixels
		' high.
		Dim _bar As Bitmap = CreateBar(w, h - (h \ 3), v)
		Dim _fade As Bitmap = CreateFade(_bar, c, -90)

		Dim _state As Drawing2D.GraphicsState = _destinationGraphics.Save()
		' Flip vertically so the faded copy is drawn upside down as a reflection.
		_destinationGraphics.ScaleTransform(1, -1, Drawing2D.MatrixOrder.Prepend)

		Dim _matrix As New Imaging.ColorMatrix()
		Dim _attributes As New Imaging.ImageAttributes()

		' This scales only alpha. With an opacity of 40 the reflection is drawn at 40% of its
		' pixel alpha.
		_matrix.Matrix33 = o / 100
		_attributes.SetColorMatrix(_matrix)

		' In the flipped space a top at -h lands at the bottom edge of the image.
		Dim _rectangle As Rectangle = New Rectangle(0, -h, _fade.Width, _fade.Height)

		_destinationGraphics.DrawImage(_fade, _rectangle, 0, 0, _fade.Width, _fade.Height, GraphicsUnit.Pixel, _attributes)
		_attributes.Dispose()

		_destinationGraphics.Restore(_state)
		' The bar is drawn after the reflection so that it covers the part where the two overlap.
		_destinationGraphics.DrawImage(_bar, 0, -5)
		_destinationGraphics.Dispose()
		_bar.Dispose()
		_fade.Dispose()

		Return _destinationImage

	End Function

	Private Sub SetProgressValueI(ByVal v As Single)

		_TargetValue = v
		' True when the current value is above the target, that is, when the bar glides downwards.
		_Increase = (_Value - v > 0)

		_ValueTimer.Interval = 1
		_ValueTimer.Enabled = True

	End Sub

	Private Sub vt_Tick(ByVal s As Object, ByVal e As EventArgs)

		' Each tick closes one fifth of the remaining gap. Going from 50 to 100 gives 60, then 68,
		' then 74.4.
		_Value -= (_Value - _TargetValue) / 5
		If Math.Abs(_Value - _TargetValue) < 0.1F Then _Value = _TargetValue

		_ValueTimer.Enabled = If(_Increase = False, _Value < _TargetValue, _Value > _TargetValue)

		Refresh()

	End Sub

#End Region

#Region "Accessors"

	Public Function GetSpeed() As Single
		Return _StepAmount
	End Function

	Public Sub SetSpeed(ByVal e As Single)

		_StepAmount = e

		' Automatic stepping runs only with a non-zero step, a positive interval and Continuous
		' mode.
		_Timer.Enabled = If(_StepAmount = 0 OrElse _Timer.Interval <= 0 OrElse _Mode <> ProgressMode.Continuous, False, True)

	End Sub

	Public Function GetInterval() As Integer
		Return _Timer.Interval
	End Function

	Public Sub SetInterval(ByVal e As Integer)

		_Timer.Interval = e
		_Timer.Enabled = If(_StepAmount = 0 OrElse _Timer.Interval <= 0 OrElse _Mode <> ProgressMode.Continuous, False, True)

	End Sub

	Public Function GetSegmentCount() As Integer
		Return _SegmentCount
	End Function

	Public Sub SetSegmentCount(ByVal e As Integer)

		_SegmentCount = e
		Refresh()

	End Sub

	Public Function GetReflectionOpacity() As Single
		Return _ReflectionOpacity
	End Function

	Public Sub SetReflectionOpacity(ByVal e As Single)

		_ReflectionOpacity = e
		Refresh()

	End Sub

	Public Function GetProgress() As Single
		Return _Value
	End Function

	Public Sub SetProgress(ByVal e As Single)

		' In Smooth mode the value glides towards e. Otherwise it jumps there; it is not clamped
		' in either case.
		If (_Mode = ProgressMode.Smooth) Then
			SetProgressValueI(e)
			Return
		End If

		_Value = e
		Refresh()

	End Sub

	Public Function GetLineWidth() As Single
		Return _LineWidth
	End Function

	Public Sub SetLineWidth(ByVal e As Single)

		_LineWidth = e
		Refresh()

	End Sub

	Public Function GetGradientStartColor() As Color
		Return _GradientStartColor
	End Function

	Public Sub SetGradientStartColor(ByVal e As Color)

		_GradientStartColor = e
		Refresh()

	End Sub

	Public Function GetGradientEndColor() As Color
		Return _GradientEndColor
	End Function

	Public Sub SetGradientEndColor(ByVal e As Color)

		_GradientEndColor = e
		Refresh()

	End Sub

	Public Function GetFillStartColor() As Color
		Return _FillStartColor
	End Function

	Public Sub SetFillStartColor(ByVal e As Color)

		_FillStartColor = e
		Refresh()

	End Sub

	Public Function GetFillEndColor() As Color
		Return _FillEndColor
	End Function

	Public Sub SetFillEndColor(ByVal e As Color)

		_FillEndColor = e
		Refresh()

	End Sub

	Public Function GetBorderColor() As Color
		Return _BorderColor
	End Function

	Public Sub SetBorderColor(ByVal e As Color)

		_BorderColor = e
		Refresh()

	End Sub

	Public Function GetMode() As ProgressMode
		Return _Mode
	End Function

	Public Sub SetMode(ByVal e As ProgressMode)

		_Mode = e

		' Leaving Continuous mode clears the step. Returning to it does not restart the timer
		' until SetSpeed is called again.
		If (e <> ProgressMode.Continuous) Then
			_StepAmount = 0
			_Timer.Enabled = False
		End If

	End Sub

#End Region

	''' <summary>
	''' Continuous steps the value by itself on a timer (SetSpeed); Smooth makes SetProgress glide to
	''' the new value.
	''' </summary>
	Public Enum ProgressMode
		Continuous
		Smooth
	End Enum

End Class
