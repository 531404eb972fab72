Imports System.ComponentModel
Imports System.ComponentModel.Design

''' <summary>
''' Lets a PropertyGrid show a ProgBar.CornersProperty as one comma-separated text and expand it
''' into its members, through ExpandableObjectConverter.
''' </summary>
Friend NotInheritable Class CornersPropertyConverter
    Inherits ExpandableObjectConverter
    Public Sub New()
    End Sub
    Public Overloads Overrides Function CanConvertFrom _
        (ByVal context As System.ComponentModel.ITypeDescriptorContext, _
         ByVal sourceType As System.Type) As Boolean
        ' Accepting String as a source is what lets the grid take typed text for this property.
        If (sourceType Is GetType(String)) Then Return True
        Return MyBase.CanConvertFrom(context, sourceType)
    End Function
    Public Overloads Overrides Function ConvertFrom( _
        ByVal context As System.ComponentModel.ITypeDescriptorContext, _
        ByVal culture As System.Globalization.CultureInfo, _
        ByVal value As Object) As Object
        If (TypeOf value Is String) Then
            Try
                ' Parse property values.
                Dim s As String = CType(value, String)
                Dim parts() As String = New String(4) {}
                ' The fields are passed to the CornersProperty constructor by position, so
                ' "4,4,0,0" yields four Short values 4, 4, 0, 0. Fewer than four fields make
                ' parts(3) throw, and a non-numeric or out-of-Short-range field makes CShort
                ' throw; both end in the ArgumentException below. Extra fields are ignored.
                parts = Split(s, ",")
                If IsNothing(parts) = False Then
                    If IsNothing(parts(0)) Then
                        parts(0) = 0
                    End If
                    If IsNothing(parts(1)) Then
                        parts(1) = 0
                    End If
                    If IsNothing(parts(2)) Then
                        parts(2) = 0
                    End If
                    If IsNothing(parts(3)) Then
                        parts(3) = 0
                    End If
                    Return New ProgBar.CornersProperty(CShort(parts(0)), CShort(parts(1)), CShort(parts(2)), CShort(parts(3)))
                End If
            Catch ex As Exception
                ' Every parse failure is rethrown as ArgumentException, with the rejected text in
                ' the message.
                Throw New ArgumentException("Can't convert to Corners: " & _
                    CStr(value) & StringResolver.ResolveString(-1449130292))
            End Try
        Else
            Return MyBase.ConvertFrom(context, culture, value)
        End If
        Return MyBase.ConvertFrom(context, culture, value)
    End Function
    Public Overloads Overrides Function ConvertTo _
        (ByVal context As System.ComponentModel.ITypeDescriptorContext, _
         ByVal culture As System.Globalization.CultureInfo, _
         ByVal value As Object, ByVal destType As System.Type) As Object
        ' Only CornersProperty to String is handled here, in the order UpperLeft, UpperRight,
        ' LowerLeft, LowerRight, so corners 4,4,0,0 display as "4,4,0,0"; every other target goes
        ' to the base converter.
        If destType Is GetType(String) AndAlso _
            TypeOf value Is ProgBar.CornersProperty Then
            Dim c As ProgBar.CornersProperty = CType(value, ProgBar.CornersProperty)
            ' Return the string to display in the PropertyGrid.
            Return String.Format("{0},{1},{2},{3}", c.UpperLeft, _
                c.UpperRight, c.LowerLeft, c.LowerRight)
        End If
        Return MyBase.ConvertTo(context, culture, value, destType)
    End Function
End Class

#Region "ProgressBar View Designer"
' Class that allows providing an associated view designer to controls.
Friend NotInheritable Class ProgBarDesigner
    Inherits System.Windows.Forms.Design.ControlDesigner
    ' The associated ProgressBar control (set in Initialize()).
    Private ctl As BarModel = Nothing
    ''' <summary>
    ''' The smart-tag action lists are built on the first read of ActionLists and reused afterwards.
    ''' </summary>
    Private actions As DesignerActionListCollection
    ''' <summary>
    ''' Stores the control that is being designed.
    ''' </summary>
    Public Overrides Sub Initialize(ByVal comp As System.ComponentModel.IComponent)
        MyBase.Initialize(comp)
        ' The cast requires the designed component to be a BarModel; any other component throws
        ' InvalidCastException here.
        ctl = CType(comp, BarModel)
    End Sub
    ' Paint the design view "adornments."
    Protected Overrides Sub OnPaintAdornments( _
        ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Draw the ProgressBar design view.
        If ctl.ShowBorderWhenDesigning Then
            ' Variables for path.
            Dim g As Graphics = e.Graphics
            Dim customPen As New Pen(Color.Gray, 1)
            ' Width-1 and Height-1 keep the dashed right and bottom edges inside the control; for
            ' example, a 100x20 control gets a rectangle from (0,0) to (99,19).
            Dim daR As New Rectangle(0, 0, ctl.Width - 1, ctl.Height - 1)
            ' Set DashStyle to dashed.
            customPen.DashStyle = Drawing2D.DashStyle.Dash
            ' Check which bar style.
            If ctl.Style = BarModel.BarStyle.Bar Then
                ' Draw a simple rectangle for bar style designer.
                g.DrawRectangle(customPen, daR)
            Else
                ' Draw the graphics path for the other bar styles.
                Dim daStruct As New BarModel.PathResult
                ' For the other styles, the outline is the path from the control's own GdiDrawPath
                ' over its DisplayRectangle, not a plain rectangle.
                daStruct = ctl.GdiDrawPath(ctl.DisplayRectangle, False, 2)
                If ctl.ClientStyle = BarModel.ShapeOutline.Text Then
                    ' Rotate the path when necessary.
                    If ctl.TextAngle <> BarModel.Emphasis.None Then
                        Dim daMatrix As New System.Drawing.Drawing2D.Matrix
                        ' The path is rotated by the angle GetTextAngle gives for TextAngle. The
                        ' matrix is disposed at once because only the transformed path is kept.
                        daMatrix.Rotate(ctl.GetTextAngle(ctl.TextAngle))
                        daStruct.DrawPath.Transform(daMatrix)
                        daMatrix.Dispose()
                    End If
                    ' Rotate w/in rectangle.
                    '  --Needed to translate transform path.
                    g.Transform = ctl.RotationMatrix(daStruct)
                    ' The Graphics transform taken from RotationMatrix places the rotated path
                    ' within the control before it is drawn.
                    g.DrawPath(customPen, daStruct.DrawPath)
                    ' Resetting keeps the rotation from affecting any later drawing on the same
                    ' Graphics.
                    g.ResetTransform()
                Else
                    e.Graphics.DrawPath(customPen, daStruct.DrawPath)
                End If
            End If
            ' Clean up.
            customPen.Dispose()
        End If
    End Sub
#Region "Add Smart Tag"
    Public Overrides ReadOnly Property ActionLists() As System.ComponentModel.Design.DesignerActionListCollection
        Get
            If actions Is Nothing Then
                actions = New DesignerActionListCollection()
                ' The single action list wraps the designed component in a BarHost.
                actions.Add(New BarHost(Me.Component))
            End If
            Return actions
        End Get
    End Property
#End Region
End Class
#End Region
