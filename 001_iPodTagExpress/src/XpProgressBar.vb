Imports System.Drawing.Drawing2D

Partial Friend NotInheritable Class XpProgressBar
    Inherits Control

#Region " Private Variables "

#Region " Painting Variables "

    ''' <summary>
    ''' Drawn only into the cached background bitmap, so a change to it shows only after that bitmap
    ''' is discarded and rebuilt.
    ''' </summary>
    Private _highlightBorderRect As Rectangle
    ''' <summary>
    ''' Owned by this control and disposed here; DrawBlock fills the upper part of each block with
    ''' the first brush and the lower part with the second.
    ''' </summary>
    Private _blockGradient1 As LinearGradientBrush
    Private _blockGradient2 As LinearGradientBrush

#Region " Painting Cache Rectangles "

    ''' <summary>
    ''' DrawBlock reads only Y and Height from these; each block's X comes from its index.
    ''' </summary>
    Private _blockRect1 As Rectangle
    Private _blockRect2 As Rectangle
    'Inner border rectangle
    Private _innerBorderRect As Rectangle
    'Outer border rectangle
    Private _outerBorderRect As Rectangle

#End Region ' Painting Cache Rectangles

#End Region ' Painting Variables

    ''' <summary>
    ''' These defaults are repeated in ResetColors, so the two places must match.
    ''' </summary>
    Private _gradientStartColor As Color = Color.FromArgb(170, 240, 170)
    Private _gradientEndColor As Color = Color.FromArgb(10, 150, 10)
    Private _barBackColor As Color = Color.White

    Private _textColor As Color = Color.Black

    ''' <summary>
    ''' Nothing means the next paint rebuilds it. The control owns this bitmap and disposes it.
    ''' </summary>
    Private _backgroundBitmap As Image = Nothing

    Private _barStyle As BarStyle = BarStyle.Centered

    ''' <summary>
    ''' The setters keep minimum below maximum and the value within both. This keeps the divisor in
    ''' OnPaint from reaching zero.
    ''' </summary>
    Private _maximum As Integer = 100
    Private _minimum As Integer = 0
    Private _value As Integer = 50

    Private _spacing As Byte = 2
    Private _blockWidth As Byte = 6

    Private _textShadow As Boolean = True
    ''' <summary>
    ''' The shadow brush alpha runs 0 to 255; 0 draws an invisible shadow.
    ''' </summary>
    Private _shadowAlpha As Byte = 150

    Private _highlightBorderPen As Pen = New Pen(Color.FromArgb(239, 239, 239))
    Private _innerBorderPen As Pen = New Pen(Color.FromArgb(104, 104, 104))
    Private _outerBorderPen As Pen = New Pen(Color.FromArgb(190, 190, 190))

#End Region ' Private Variables

#Region " Public Sub New "

    Public Sub New()

    End Sub ' New

#End Region ' Public Sub New

#Region " Overridden Methods "

#Region " Dispose "

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing"></param>
    '''
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' The guard means a second call neither disposes the cached images again nor reaches the
        ' base Dispose twice.
        If Not (Me.IsDisposed) Then

            'Dispose of the cached background bitmap
            If (Not (Me._backgroundBitmap Is Nothing)) Then
                Me._backgroundBitmap.Dispose()
            End If

            'Dispose of the cached colored block gradients
            If (Not (Me._blockGradient1 Is Nothing)) Then
                Me._blockGradient1.Dispose()
            End If
            If (Not (Me._blockGradient2 Is Nothing)) Then
                Me._blockGradient2.Dispose()
            End If

            'Dispose of the border pens
            Me._highlightBorderPen.Dispose()
            Me._innerBorderPen.Dispose()
            Me._outerBorderPen.Dispose()

            MyBase.Dispose(disposing)

        End If

    End Sub ' Dispose

#End Region ' Dispose

#End Region ' Overridden Methods

#Region " Properties "

#Region " Appearance "

#Region " Gets or sets the solid background color of the progress bar. The default value is White. "

    ''' <summary>
    ''' Gets the solid background color of the progress bar.
    ''' </summary>
    '''
    Public Function GetBackColor() As Color
        Return Me._barBackColor
    End Function ' GetBackColor

    ''' <summary>
    ''' Sets the background color of the progress bar.
    ''' </summary>
    '''
    Public Sub SetBackColor(ByVal value As Color)
        Me._barBackColor = value
        ' The back colour is baked into the cached bitmap, so the bitmap has to be discarded
        ' rather than just invalidated.
        Me.RefreshBackgroundBitmap(True)
    End Sub ' SetBackColor

#End Region ' Gets or sets the solid background color of the progress bar. The default value is White.

#Region " Gets or sets the start color of the progress bar gradient. "

    ''' <summary>
    ''' Gets the start color of the progress bar gradient.
    ''' </summary>
    '''
    Public Function GetGradientStartColor() As Color
        Return Me._gradientStartColor
    End Function ' GetGradientStartColor

    ''' <summary>
    ''' Sets the start color of the progress bar gradient.
    ''' </summary>
    '''
    Public Sub SetGradientStartColor(ByVal value As Color)
        Me._gradientStartColor = value
        ' Discarding the bitmap makes the next paint call UpdateDrawingCache again, which
        ' recomputes the cached rectangles.
        Me.RefreshBackgroundBitmap(True)
    End Sub ' SetGradientStartColor

#End Region ' Gets or sets the start color of the progress bar gradient.

#Region " Gets or sets the end color of the progress bar gradient. "

    ''' <summary>
    ''' Gets the end color of the progress bar gradient.
    ''' </summary>
    '''
    Public Function GetGradientEndColor() As Color
        Return Me._gradientEndColor
    End Function ' GetGradientEndColor

    ''' <summary>
    ''' Sets the end color of the progress bar gradient.
    ''' </summary>
    '''
    Public Sub SetGradientEndColor(ByVal value As Color)
        Me._gradientEndColor = value
        Me.RefreshBackgroundBitmap(True)
    End Sub ' SetGradientEndColor

#End Region ' Gets or sets the end color of the progress bar gradient.

#Region " Animation state and color reset "

    ''' <summary>
    ''' Gets whether the progress bar is animated. Always False.
    ''' </summary>
    '''
    Public Function IsAnimated() As Boolean
        Return False
    End Function ' IsAnimated

    ''' <summary>
    ''' Restores the default gradient and background colors.
    ''' </summary>
    '''
    Public Sub ResetColors(ByVal value As Boolean)
        ' Each setter discards the bitmap and invalidates. Invalidations accumulate until the next
        ' paint, so this leads to one repaint, not three.
        Me.SetGradientStartColor(Color.FromArgb(170, 240, 170))
        Me.SetGradientEndColor(Color.FromArgb(10, 150, 10))
        Me.SetBackColor(Color.White)
    End Sub ' ResetColors

#End Region ' Animation state and color reset

#End Region ' Appearance

#Region " Behavior "

#Region " Gets or sets the color of the text displayed on the progress bar. The default value is Black. "

    ''' <summary>
    ''' Gets the color of the text displayed on the progress bar.
    ''' </summary>
    '''
    Public Function GetTextColor() As Color
        Return Me._textColor
    End Function ' GetTextColor

    ''' <summary>
    ''' Sets the color of the text displayed on the progress bar.
    ''' </summary>
    '''
    Public Sub SetTextColor(ByVal value As Color)
        Me._textColor = value
        ' The text colour is only used when text is drawn, so with empty text there is nothing to
        ' repaint.
        If Me.Text <> String.Empty Then
            Me.Invalidate()
        End If
    End Sub ' SetTextColor

#End Region ' Gets or sets the color of the text displayed on the progress bar. The default value is Black.

#Region " Gets or sets the current Value of the progress bar. The default value is 50. "

    ''' <summary>
    ''' Gets the current Value of the progress bar.
    ''' </summary>
    '''
    Public Function GetValue() As Integer
        Return Me._value
    End Function ' GetValue

    ''' <summary>
    ''' Sets the current Value of the progress bar.
    ''' </summary>
    '''
    Public Sub SetValue(ByVal value As Integer)
        ' Out-of-range values are clamped, not rejected. With a range of 0..100, 150 becomes 100
        ' and -5 becomes 0. Only Invalidate is needed because the blocks are drawn on a fresh copy
        ' each paint.
        If (value > Me._maximum) Then
            Me._value = Me._maximum
        ElseIf (value < Me._minimum) Then
            Me._value = Me._minimum
        Else
            Me._value = value
        End If
        Me.Invalidate()
    End Sub ' SetValue

#End Region ' Gets or sets the current Value of the progress bar. The default value is 50.

#Region " Gets or sets the maximum Value of the progress bar. The default value is 100. "

    ''' <summary>
    ''' Gets the maximum Value of the progress bar.
    ''' </summary>
    '''
    Public Function GetMaximum() As Integer
        Return Me._maximum
    End Function ' GetMaximum

    ''' <summary>
    ''' Sets the maximum Value of the progress bar.
    ''' </summary>
    '''
    Public Sub SetMaximum(ByVal value As Integer)
        ' A maximum that is not above the minimum is ignored without error. The current value is
        ' pulled down first so it never sits outside the range.
        If (value > Me._minimum) Then
            Me._maximum = value
            If (Me._value > Me._maximum) Then
                Me.SetValue(Me._maximum)
            End If
            Me.RefreshBackgroundBitmap(True)
        End If
    End Sub ' SetMaximum

#End Region ' Gets or sets the maximum Value of the progress bar. The default value is 100.

#Region " Gets or sets the minimum Value of the progress bar. The default value is 0. "

    ''' <summary>
    ''' Gets the minimum Value of the progress bar.
    ''' </summary>
    '''
    Public Function GetMinimum() As Integer
        Return Me._minimum
    End Function ' GetMinimum

    ''' <summary>
    ''' Sets the minimum Value of the progress bar.
    ''' </summary>
    '''
    Public Sub SetMinimum(ByVal value As Integer)
        ' A minimum that is not below the maximum is ignored without error. The current value is
        ' raised first so it stays in range.
        If (value < Me._maximum) Then
            Me._minimum = value
            If (Me._value < Me._minimum) Then
                Me.SetValue(Me._minimum)
            End If
            Me.RefreshBackgroundBitmap(True)
        End If
    End Sub ' SetMinimum

#End Region ' Gets or sets the minimum Value of the progress bar. The default value is 0.

#End Region ' Behavior

#Region " Layout "

#Region " Gets or sets the empty gap between each colored gradient block. The default value is 2. "

    ''' <summary>
    ''' Gets the empty gap between each colored gradient block.
    ''' </summary>
    '''
    Public Function GetSpacing() As Byte
        Return Me._spacing
    End Function ' GetSpacing

    ''' <summary>
    ''' Sets the empty gap between each colored gradient block.
    ''' </summary>
    '''
    Public Sub SetSpacing(ByVal value As Byte)
        If value >= 0 Then
            Me._spacing = value
            Me.RefreshBackgroundBitmap(True)
        End If
    End Sub ' SetSpacing

#End Region ' Gets or sets the empty gap between each colored gradient block. The default value is 2.

#Region " Gets or sets the bar style of the progress bar. "

    ''' <summary>
    ''' Gets the bar style of the progress bar.
    ''' </summary>
    '''
    Public Function GetBarStyle() As BarStyle
        Return Me._barStyle
    End Function ' GetBarStyle

    ''' <summary>
    ''' Sets the bar style of the progress bar.
    ''' </summary>
    '''
    Public Sub SetBarStyle(ByVal value As BarStyle)
        ' Only a real change rebuilds the rectangles and repaints.
        If (Me._barStyle <> value) Then
            Me._barStyle = value
            Me.UpdateDrawingCache()
            Me.Invalidate()
        End If
    End Sub ' SetBarStyle

#End Region ' Gets or sets the bar style of the progress bar.

#Region " Gets or sets the width of each colored gradient block. The default value is 6. "

    ''' <summary>
    ''' Gets the width of each colored gradient block.
    ''' </summary>
    '''
    Public Function GetBlockWidth() As Byte
        Return Me._blockWidth
    End Function ' GetBlockWidth

    ''' <summary>
    ''' Sets the Width of each colored gradient block.
    ''' </summary>
    '''
    Public Sub SetBlockWidth(ByVal value As Byte)

        ' Zero is rejected so that a block always has some width to draw.
        If (value > 0) Then
            Me._blockWidth = value
            Me.RefreshBackgroundBitmap(True)
        End If

    End Sub ' SetBlockWidth

#End Region ' Gets or sets the width of each colored gradient block. The default value is 6.

#End Region ' Layout

#Region " Misc "

#Region " Gets or sets an image tiled across the progress bar's background, behind the colored blocks. Nothing is rendered if null. "

    ''' <summary>
    ''' Gets or sets an image tiled across the progress bar's background, behind the
    ''' colored blocks. Nothing is rendered if null.
    ''' </summary>
    '''
    <System.ComponentModel.Category("Xp ProgressBar")> _
    <System.ComponentModel.RefreshProperties( _
        System.ComponentModel.RefreshProperties.Repaint)> _
    Public Overrides Property BackgroundImage() As Image
        Get
            Return MyBase.BackgroundImage
        End Get
        Set(ByVal value As Image)

            'Update the display
            MyBase.BackgroundImage = value
            ' Only the cache is dropped here; this setter itself issues no Invalidate.
            Me.DiscardBackgroundBitmap()

        End Set ' BackgroundImage
    End Property ' BackgroundImage

#End Region ' Gets or sets an image tiled across the progress bar's background, behind the colored blocks. Nothing is rendered if null.

#Region " Gets or sets the text and whether it has a drop-shadow. The default shadow value is true. "

    ''' <summary>
    ''' Gets or sets the text to be displayed on the progress bar.
    ''' </summary>
    '''
    <System.ComponentModel.Category("Xp ProgressBar")> _
    <System.ComponentModel.Description( _
        "The Text displayed in the Progress Bar")> _
    <System.ComponentModel.DefaultValue("")> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)

            'Update the display
            If (MyBase.Text <> value) Then
                ' An unchanged text causes no repaint.
                MyBase.Text = value
                Me.Invalidate()
            End If

        End Set ' Text
    End Property ' Text

    Public Function GetTextShadow() As Boolean
        Return Me._textShadow
    End Function ' GetTextShadow

    Public Sub SetTextShadow(ByVal value As Boolean)
        Me._textShadow = value
        Me.Invalidate()
    End Sub ' SetTextShadow

#End Region ' Gets or sets the text and whether it has a drop-shadow. The default shadow value is true.

#Region " Gets or sets the alpha of the text drop-shadow. The default value is 150. "

    Public Function GetShadowAlpha() As Byte
        Return Me._shadowAlpha
    End Function ' GetShadowAlpha

    Public Sub SetShadowAlpha(ByVal value As Byte)
        If (Me._shadowAlpha <> value) Then
            Me._shadowAlpha = value
            ' Changing the alpha also switches the shadow on, because SetTextShadow(True) is
            ' called.
            Me.SetTextShadow(True)
        End If
    End Sub ' SetShadowAlpha

#End Region ' Gets or sets the alpha of the text drop-shadow. The default value is 150.

#End Region ' Misc

#End Region ' Properties

#Region " Painting "

#Region " Paint "

    ''' <summary>
    ''' Paint the progress bar.
    ''' </summary>
    ''' <param name="e"></param>
    '''
    Protected Overrides Sub OnPaint( _
        ByVal e As System.Windows.Forms.PaintEventArgs)

        'Ignore paint events which are in response to a disposal. Otherwise an
        'extansive exception will be thrown.
        If Not (Me.IsDisposed) Then

            '#1 - Prepare to draw

            '#1.1 - The integer width of one colored block total - block width,
            'inter-block gap

            Dim blockTotalWidth As Integer = CInt(Me._blockWidth) + Me._spacing

            '#1.2 - The overall float width available for all colored blocks
            Dim availableWidth As Single = Me.Width - 6 + Me._spacing

            '#2 - Create a background bitmap with the outer border, the 
            'inner border and the background. Everything
            'not changing with the value is drawn now
            If (Me._backgroundBitmap Is Nothing) Then

                '#2.1 - Fit control and blocks to border
                availableWidth = Me.Width - 6 + Me._spacing
                ' This snaps the control to a whole number of blocks. At Width 100, spacing 2 and
                ' block 6 the available width is 96 and each block takes 8, giving 12 blocks and a
                ' width of 6 + 96 = 102.
                Dim blockCount As Integer = CInt(Fix(availableWidth / blockTotalWidth))
                ' Assigning Width raises OnSizeChanged, which invalidates again. On that pass a
                ' width of 102 yields 98 / 8 = 12 blocks and 102 again, so the width settles.
                Me.Width = 6 + blockTotalWidth * blockCount

                '#2.2 - Create background bitmap
                Me._backgroundBitmap = New Bitmap(Me.Width, Me.Height)

                '#2.3 - Create drawing surface
                Dim g As Graphics = Graphics.FromImage(Me._backgroundBitmap)

                '#2.4 - Define rectangles
                Me.UpdateDrawingCache()

                '#2.5 - Draw background
                g.Clear(Me._barBackColor)

                '#2.6 - Tile the BackgroundImage, if any, across the control
                If Not (Me.BackgroundImage Is Nothing) Then

                    'Draw a background image
                    Dim backgroundBrush As TextureBrush = New TextureBrush( _
                        Me.BackgroundImage, System.Drawing.Drawing2D.WrapMode.Tile)
                    ' The tile fill covers the whole bitmap and is painted before the borders, so
                    ' the borders stay on top.
                    g.FillRectangle( _
                    backgroundBrush, 0, 0, Me.Width, Me.Height)
                    backgroundBrush.Dispose()

                End If ' If Not (Me.BackgroundImage Is Nothing)

                '#2.8 - Draw borders
                g.DrawRectangle(Me._outerBorderPen, Me._outerBorderRect)
                ' The order matters: each rectangle overwrites the one drawn before it where they
                ' overlap.
                g.DrawRectangle(Me._innerBorderPen, Me._innerBorderRect)
                g.DrawRectangle(Me._highlightBorderPen, Me._highlightBorderRect)

                '#2.10 - Dispose of the graphics object
                g.Dispose()

            End If ' If (_backgroundBitmap Is Nothing)

            '#3 - Prepare to draw blocks if any - Create foreground bitmap

            'Draw the background into the colored blocks bitmap

            'Create the foreground or block graphics object
            'Drawing take place on the foreground bitmap
            Dim foreground As Image = New Bitmap(Me._backgroundBitmap)
            ' Blocks are drawn on a copy, so the cached bitmap never holds value-dependent pixels.
            ' The count is (value - min) / (max - min) * availableWidth / blockTotalWidth,
            ' truncated. For 0..100 at value 50 with 96 px and 8 px blocks, that is 6 blocks.
            Dim foregroundGraphics As Graphics = Graphics.FromImage(foreground)

            '#4 - The colored block count
            Dim paintCount As Integer = CInt(Fix((CSng(Me._value) - CSng(Me._minimum)) / (Me._maximum - Me._minimum) * availableWidth / blockTotalWidth))

            '#5 - Draw the colored blocks
            For i As Integer = 0 To paintCount - 1

                'Draw one colored block
                Me.DrawBlock(foregroundGraphics, i)

            Next ' For i As Integer = 0 To paintCount - 1

            '#6 - Draw text
            If Not (Me.Text = String.Empty) Then

                'Anti-aliasing for this operation
                foregroundGraphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                'Paint Me.Text on top
                Me.DrawText(foregroundGraphics, Me.ClientRectangle)

            End If

            '#7 - Draw foreground bitmap to screen
            e.Graphics.DrawImage(foreground, _
                e.ClipRectangle.X, e.ClipRectangle.Y, e.ClipRectangle, GraphicsUnit.Pixel)

            '#8 - Dispose of the foreground bitmap
            foreground.Dispose()

            '#9 - Dispose of the foreground graphics object
            foregroundGraphics.Dispose()

        End If ' If not IsDisposed

    End Sub ' OnPaint

#End Region ' Paint

#Region " Paint Background "

    ''' <summary>
    ''' Paint the background.
    ''' </summary>
    ''' <param name="e"></param>
    '''
    Protected Overrides Sub OnPaintBackground( _
        ByVal e As PaintEventArgs)

        'The cached bitmap backing the display already handles this, so
        'painting the background here would only cause flicker.

    End Sub ' OnPaintBackground

#End Region ' Paint Background

#Region " Paint Background Bitmap "

    Protected Overrides Sub OnSizeChanged( _
        ByVal e As EventArgs)

        'Ignore events which are in response to a disposal. Otherwise an
        'extansive exception will be thrown.
        If Not (Me.IsDisposed) Then

            'The cached bitmap backing the display must be redrawn to reflact
            'the new size. 

            'Check for minimum height
            If (Me.Height < 12) Then
                ' Setting Height here re-enters OnSizeChanged; the second pass sees 12 and goes
                ' straight to the refresh.
                Me.Height = 12
            End If

            MyBase.OnSizeChanged(e)
            ' The bitmap was sized for the old bounds, so it must be discarded on every size
            ' change.
            Me.RefreshBackgroundBitmap(True)

        End If ' If not IsDisposed

    End Sub ' OnSizeChanged

#End Region ' Paint Background Bitmap

#End Region ' Painting

#Region " Private Methods "

#Region " DefaultSize "

    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            ' With the default block settings, the first paint widens this to 102.
            Return New Size(100, 29)
        End Get
    End Property ' DefaultSize

#End Region ' DefaultSize

#Region " DrawBlock "

    ''' <summary>
    ''' Renders a single colored block, at the given block index, into the
    ''' given graphics object.
    ''' </summary>
    ''' <param name="g"></param>
    ''' <param name="index"></param>
    '''
    Private Sub DrawBlock(ByVal g As Graphics, ByVal index As Integer)

        ' Block X is 4 + index * (spacing + blockWidth). With spacing 2 and block 6, block 2
        ' starts at x = 20.
        g.FillRectangle(Me._blockGradient1, 4 + index * (CInt(Me._spacing) + Me._blockWidth), Me._blockRect1.Y + 1, _
            Me._blockWidth, Me._blockRect1.Height)

        ' The lower part is one pixel shorter than its rectangle, so it does not reach the bottom
        ' edge.
        g.FillRectangle(Me._blockGradient2, 4 + index * (CInt(Me._spacing) + Me._blockWidth), Me._blockRect2.Y + 1, _
             Me._blockWidth, Me._blockRect2.Height - 1)

    End Sub ' DrawBlock

#End Region ' DrawBlock

#Region " Refresh Background Bitmap "

#Region " Discards the cached background bitmap without repainting "

    ''' <summary>
    ''' Discards the cached background bitmap so that it is recreated on the
    ''' next paint, without invalidating the control.
    ''' </summary>
    '''
    Private Sub DiscardBackgroundBitmap()

        ' No Invalidate here; the caller decides when to repaint.
        Me.RefreshBackgroundBitmap(False)

    End Sub ' DiscardBackgroundBitmap

#End Region ' Discards the cached background bitmap without repainting

#Region " Destructively discards the cached background bitmap. If refresh is true, Me.Invalidate is called. "

    ''' <summary>
    ''' Destructively discards the cached background bitmap image so that it is
    ''' recreated on the next paint. If refresh is true, Me.Invalidate is
    ''' called, which repaints the control.
    ''' </summary>
    ''' <param name="refresh"></param>
    '''
    Private Sub RefreshBackgroundBitmap(ByVal refresh As Boolean)

        If (Not (Me._backgroundBitmap Is Nothing)) Then

            'Dispose of the cached background bitmap
            Me._backgroundBitmap.Dispose()
            ' Clearing the field makes OnPaint rebuild the bitmap. It also means Dispose skips an
            ' image that is already disposed.
            Me._backgroundBitmap = Nothing

        End If

        If (refresh = True) Then
            'The cached bitmap backing the display must be redrawn to reflact
            'the new state
            Me.Invalidate()
        End If

    End Sub ' RefreshBackgroundBitmap

#End Region ' Destructively discards the cached background bitmap. If refresh is true, Me.Invalidate is called.

#End Region ' Refresh Background Bitmap

#Region " Refresh Gradient Cache "

    ''' <summary>
    ''' Fields are set to Nothing after disposal, so a later Dispose skips them.
    ''' </summary>
    Private Sub DisposeGradients()

        If (Not (Me._blockGradient1 Is Nothing)) Then
            Me._blockGradient1.Dispose()
            Me._blockGradient1 = Nothing
        End If

        If (Not (Me._blockGradient2 Is Nothing)) Then
            Me._blockGradient2.Dispose()
            Me._blockGradient2 = Nothing
        End If

    End Sub ' DisposeGradients

#End Region ' Refresh Gradient Cache

#Region " DrawText "

    ''' <summary>
    ''' Renders the text displayed on the progress bar.
    ''' </summary>
    ''' <param name="g"></param>
    ''' <param name="bounds"></param>
    '''
    Private Sub DrawText( _
        ByVal g As Graphics, _
        ByVal bounds As Rectangle)

        'Measure the string
        Dim size As SizeF = g.MeasureString(Me.Text, Me.Font)

        'Calculate the position
        Dim x As Single = bounds.X + (bounds.Width - size.Width) / 2
        ' The text is centred in the given bounds; the shadow is offset by one pixel right and
        ' down.
        Dim y As Single = bounds.Y + (bounds.Height - size.Height) / 2

        'Create a brush
        Dim brush As SolidBrush

        If (Me._textShadow) Then

            ' The shadow is drawn first in black at the chosen alpha, so the text then paints over
            ' it.
            brush = New SolidBrush(Color.FromArgb( _
                Me._shadowAlpha, Color.Black))

            'Draw shadow
            g.DrawString(Me.Text, Me.Font, brush, x + 1, y + 1)

            'Dispose of the brush
            brush.Dispose()

        End If

        'Draw text
        brush = New SolidBrush(Me._textColor)
        g.DrawString(Me.Text, Me.Font, brush, x, y)

        'Dispose of the brush
        brush.Dispose()

    End Sub ' DrawText

#End Region ' DrawText

#End Region ' Private Methods

End Class ' XpProgressBar
