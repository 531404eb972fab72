Imports System.Drawing.Drawing2D

Partial Friend NotInheritable Class XpProgressBar

    ''' <summary>
    ''' How the block gradient runs. Centered, the only style: the start colour in the middle of
    ''' each block, the end colour at its top and bottom edges.
    ''' </summary>
    Public Enum BarStyle
        Centered
    End Enum

    ''' <summary>
    ''' Recomputes, from the current size and colours, the three border rectangles, the upper and
    ''' lower block halves and their two gradient brushes that OnPaint and DrawBlock use.
    ''' </summary>
    Private Sub UpdateDrawingCache()

        Me._outerBorderRect = New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
        Me._innerBorderRect = New Rectangle(1, 1, Me.Width - 3, Me.Height - 3)
        Me._highlightBorderRect = New Rectangle(2, 2, Me.Width - 5, Me.Height - 5)

        ' Blocks fill the rows inside the highlight border, 3 to Height - 4. DrawBlock adds 1 to
        ' each Y and draws the lower half one row shorter than its rectangle.
        Dim upperHeight As Integer = (Me.Height - 6) \ 2
        Me._blockRect1 = New Rectangle(4, 2, Me._blockWidth, upperHeight)
        Me._blockRect2 = New Rectangle(4, 2 + upperHeight, Me._blockWidth, Me.Height - 5 - upperHeight)

        ' Each brush spans a row more than its half on both sides, so the gradient never wraps.
        Me.DisposeGradients()
        Me._blockGradient1 = New LinearGradientBrush(New Rectangle(0, 2, Me.Width, upperHeight + 2), _
            Me._gradientEndColor, Me._gradientStartColor, LinearGradientMode.Vertical)
        Me._blockGradient2 = New LinearGradientBrush(New Rectangle(0, 2 + upperHeight, Me.Width, Me.Height - 4 - upperHeight), _
            Me._gradientStartColor, Me._gradientEndColor, LinearGradientMode.Vertical)

    End Sub ' UpdateDrawingCache

End Class ' XpProgressBar
