' Acts as a modal property-grid editor for a bar's size. It finds the bar, either as the edited
' object itself or through a BarHost's Settings. It fits the dialog's preview shape to the bar's
' width-to-height ratio and copies the bar's colors, fill, blend, border and scaled corner radii
' onto that shape. It hands back the shape's BarSize only when the dialog is confirmed.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Friend NotInheritable Class BarStyleEditor
    Inherits UITypeEditor

    Public Overrides Function GetEditStyle(ByVal context As ITypeDescriptorContext) As UITypeEditorEditStyle
        Return UITypeEditorEditStyle.Modal
    End Function

    ''' <summary>
    ''' Returns the dialog shape's BarSize, or the incoming value unchanged when no editor service
    ''' is available or the dialog is not closed with OK.
    ''' </summary>
    Public Overrides Function EditValue(ByVal context As ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal value As Object) As Object
        Dim editorService As IWindowsFormsEditorService = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
        If editorService Is Nothing Then Return value

        Dim bar As New BarModel
        ' The type test is exact, so only an instance whose runtime type is BarModel itself is
        ' edited directly; any other instance is cast to BarHost and its Settings is used.
        If context.Instance.GetType Is GetType(BarModel) Then
            bar = CType(context.Instance, BarModel)
        Else
            bar = CType(context.Instance, BarHost).Settings
        End If

        Using dlg As New GradientEditorDialog
            With dlg
                Dim intWidth As Integer = 0
                Dim intHeight As Integer = 0
                ' A Cylon bar previews with CylonBarLength along its orientation axis in place of
                ' the full Width or Height.
                If bar.BarType = BarModel.BarKind.CylonBar Then
                    If bar.Orientation = BarModel.BarOrientation.Horizontal Then
                        intWidth = bar.CylonBarLength
                        intHeight = bar.Height
                    Else
                        intWidth = bar.Width
                        intHeight = bar.CylonBarLength
                    End If
                Else
                    intWidth = bar.Width
                    intHeight = bar.Height
                End If

                Dim sngScale As Single
                ' The longer side keeps the shape's current size, and the shorter side shrinks and
                ' is centered in the preview panel. For example, a 200x20 bar with a 100-wide
                ' shape gives height 10 and scale 0.5.
                If intWidth > intHeight Then
                    .GetShape().Height = CInt(.GetShape().Width * (intHeight / intWidth))
                    .GetShape().Top = CInt((.PreviewPanel.Height - .GetShape().Height) / 2)
                    sngScale = CSng(.GetShape().Height / intHeight)
                Else
                    .GetShape().Width = CInt(.GetShape().Height * (intWidth / intHeight))
                    .GetShape().Left = CInt((.PreviewPanel.Width - .GetShape().Width) / 2)
                    sngScale = CSng(.GetShape().Width / intWidth)
                End If

                .GetShape().BarFillType = bar.BarFillType
                .GetShape().BarColorA = bar.BarColorA
                .GetShape().BarColorB = bar.BarColorB
                .GetShape().BackgroundColorA = bar.BackgroundColorA
                .GetShape().BackgroundColorB = bar.BackgroundColorB
                .GetShape().GradientMode = bar.GradientMode
                .GetShape().BlendMode = bar.BlendMode
                .GetShape().BorderColor = bar.BorderColor
                ' Corner radii are scaled by the same factor so the rounding stays in proportion
                ' to the preview.
                .GetShape().Corners = New ProgBar.CornersProperty(CShort(bar.Corners.UpperLeft * sngScale), CShort(bar.Corners.UpperRight * sngScale), CShort(bar.Corners.LowerLeft * sngScale), CShort(bar.Corners.LowerRight * sngScale))
                .GetShape().BarSize = New BarSize(bar.BarSize.Width, bar.BarSize.Height)
            End With

            ' However the dialog closes, the bar is redrawn; the shape's BarSize is returned only
            ' when the dialog closes with OK.
            Dim result As DialogResult = editorService.ShowDialog(dlg)
            ' The bar is refreshed before the result is checked, so a cancelled edit still
            ' repaints it.
            bar.Refresh()
            If result <> DialogResult.OK Then Return value
            Return dlg.GetShape().BarSize
        End Using
    End Function
End Class
