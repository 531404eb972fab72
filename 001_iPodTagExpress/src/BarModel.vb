Imports System.ComponentModel.Design
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.Design

''' <summary>
''' The bar that the design-time helpers (ProgBarDesigner, BarStyleEditor, HatchStyleEditor)
''' edit. It paints its bar colours inside its rounded outline and border so that the editor's
''' preview shows them; the other settings are only stored.
''' </summary>
Friend Class BarModel
    Inherits Control

    Public Enum BarStyle
        Bar
    End Enum

    Public Enum ShapeOutline
        Text
    End Enum

    Public Enum Emphasis
        None
    End Enum

    Public Enum BarKind
        CylonBar
    End Enum

    Public Enum BarOrientation
        Horizontal
    End Enum

    Public Structure PathResult
        Public DrawPath As GraphicsPath
    End Structure

    Public Property ShowBorderWhenDesigning As Boolean = True
    Public Property Style As BarStyle
    Public Property ClientStyle As ShapeOutline
    Public Property TextAngle As Emphasis
    Public Property BarType As BarKind
    Public Property Orientation As BarOrientation
    Public Property CylonBarLength As Integer = 25
    Public Property BarFillType As ProgressBarPlus.FillStyle
    Public Property BarColorA As Color = Color.White
    Public Property BarColorB As Color = Color.RoyalBlue
    Public Property BackgroundColorA As Color = Color.White
    Public Property BackgroundColorB As Color = Color.LightGray
    Public Property GradientMode As LinearGradientMode
    Public Property BlendMode As Blend
    Public Property BorderColor As Color = Color.Gray
    Public Property Corners As New ProgBar.CornersProperty
    Public Property BarSize As BarSize

    ''' <summary>
    ''' The rotation, in degrees, that an emphasis gives the text; None leaves it level.
    ''' </summary>
    Public Function GetTextAngle(ByVal angle As Emphasis) As Single
        Return 0
    End Function

    ''' <summary>
    ''' The outline of bounds shrunk by inset on every side, with the bar's rounded corners when
    ''' withCorners is True.
    ''' </summary>
    Public Function GdiDrawPath(ByVal bounds As Rectangle, ByVal withCorners As Boolean, ByVal inset As Integer) As PathResult
        Dim r As Rectangle = Rectangle.Inflate(bounds, -inset, -inset)
        Dim result As New PathResult
        If withCorners Then
            result.DrawPath = Me.Corners.GetPath(r)
        Else
            result.DrawPath = New GraphicsPath()
            result.DrawPath.AddRectangle(r)
        End If
        Return result
    End Function

    ''' <summary>
    ''' A transform that moves the path's centre onto the centre of the control.
    ''' </summary>
    Public Function RotationMatrix(ByVal path As PathResult) As Matrix
        Dim b As RectangleF = path.DrawPath.GetBounds()
        Dim m As New Matrix()
        m.Translate(Me.Width / 2.0F - (b.X + b.Width / 2), Me.Height / 2.0F - (b.Y + b.Height / 2))
        Return m
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim r As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
        If r.Width < 1 OrElse r.Height < 1 Then Return
        Using path As GraphicsPath = Me.Corners.GetPath(r), _
              fill As New LinearGradientBrush(r, Me.BarColorA, Me.BarColorB, Me.GradientMode), _
              pen As New Pen(Me.BorderColor)
            e.Graphics.FillPath(fill, path)
            e.Graphics.DrawPath(pen, path)
        End Using
    End Sub
End Class

Friend Structure BarSize
    Public Width As Integer
    Public Height As Integer

    Public Sub New(ByVal width As Integer, ByVal height As Integer)
        Me.Width = width
        Me.Height = height
    End Sub
End Structure

''' <summary>
''' The smart-tag action list of a BarModel; Settings is the bar it acts on.
''' </summary>
Friend Class BarHost
    Inherits DesignerActionList

    Public Sub New(ByVal component As System.ComponentModel.IComponent)
        MyBase.New(component)
    End Sub

    Public ReadOnly Property Settings() As BarModel
        Get
            Return CType(Me.Component, BarModel)
        End Get
    End Property
End Class

''' <summary>
''' The drop-down list of HatchStyle names, each beside a swatch in the given colours. Clicking a
''' name closes the drop-down; Text is then the chosen name.
''' </summary>
Friend Class HatchStyleDropDown
    Inherits ListBox

    Private ReadOnly _hatchFore As Color
    Private ReadOnly _hatchBack As Color
    Private ReadOnly _service As IWindowsFormsEditorService

    Public Sub New(ByVal selected As String, ByVal hatchFore As Color, ByVal hatchBack As Color, ByVal service As IWindowsFormsEditorService)
        _hatchFore = hatchFore
        _hatchBack = hatchBack
        _service = service
        Me.DrawMode = DrawMode.OwnerDrawFixed
        Me.Height = 200
        Me.Items.AddRange([Enum].GetNames(GetType(HatchStyle)))
        Me.SelectedItem = selected
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        If e.Index < 0 Then Return
        e.DrawBackground()
        Dim name As String = CStr(Me.Items(e.Index))
        Dim swatch As New Rectangle(e.Bounds.X + 2, e.Bounds.Y + 1, 30, e.Bounds.Height - 2)
        Using br As New HatchBrush(CType([Enum].Parse(GetType(HatchStyle), name), HatchStyle), _hatchFore, _hatchBack)
            e.Graphics.FillRectangle(br, swatch)
        End Using
        TextRenderer.DrawText(e.Graphics, name, e.Font, New Point(swatch.Right + 4, e.Bounds.Y), e.ForeColor)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        _service.CloseDropDown()
    End Sub
End Class

''' <summary>
''' The dialog that BarStyleEditor shows: a preview of the bar's shape inside PreviewPanel.
''' </summary>
Friend Class GradientEditorDialog
    Inherits Form

    Public ReadOnly PreviewPanel As New Panel
    Private ReadOnly _shape As New BarModel

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ClientSize = New Size(220, 250)
        Me.PreviewPanel.SetBounds(10, 10, 200, 200)
        Me._shape.SetBounds(0, 0, 200, 200)
        Me.PreviewPanel.Controls.Add(Me._shape)
        Dim btnOK As New Button
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(135, 218, 75, 25)
        Me.AcceptButton = btnOK
        Me.Controls.Add(Me.PreviewPanel)
        Me.Controls.Add(btnOK)
    End Sub

    Public Function GetShape() As BarModel
        Return _shape
    End Function
End Class
