Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Drawing.Drawing2D
Imports SharePodLib
Imports Microsoft.Win32


#Region "FileTypeEditor"
Friend NotInheritable Class HatchStyleEditor
    Inherits UITypeEditor

    'The ITypeDescriptorContext stores settings beside other things
    'It's either passed by the Editor (GetEditStyle or EditValue Method)
    'or by the PaintEditor (PaintValue Method)
    'to work with it, make a form module-visible instance
    Private UITypeDescriptorContext As ITypeDescriptorContext
    Public Overloads Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
        'Use this Style if you want to enable the picker as dropdown
        Return UITypeEditorEditStyle.DropDown

    End Function

    '!!You HAVE to override this sub AND the getedit sub to make anything work!!
    Public Overloads Overrides Function EditValue(ByVal context As System.ComponentModel.ITypeDescriptorContext, ByVal provider As System.IServiceProvider, ByVal Value As Object) As Object
        ' return default value if there is no editor service
        Dim service As Windows.Forms.Design.IWindowsFormsEditorService = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
        If service Is Nothing Then Return MyBase.EditValue(context, provider, Value)
        'getting the settings instance to pass to the picker 
        Dim settings As New BarModel
        ' The edited object is either a BarModel or a BarHost holding one; any other type makes
        ' the cast throw.
        If context.Instance.GetType Is GetType(BarModel) Then
            settings = CType(context.Instance, BarModel)
        Else
            settings = CType(context.Instance, BarHost).Settings
        End If

        'convert the value to HatchStyle for the picker to work
        Dim _HatchStyle As HatchStyle = DirectCast(Value, HatchStyle)
        ' The picker takes the bar's own colors so its swatches match the bar.
        Dim ctrlTest As New HatchStyleDropDown(_HatchStyle.ToString, settings.ForeColor, settings.BackColor, service)
        ' DropDownControl blocks until the dropdown closes, so ctrlTest.Text holds the chosen name
        ' afterwards.
        service.DropDownControl(ctrlTest)
        ' return HatchStyle Item
        Return CType(System.Enum.Parse(GetType(HatchStyle), ctrlTest.Text, True), HatchStyle)
    End Function
    Public Overrides ReadOnly Property IsDropDownResizable() As Boolean
        Get
            Return MyBase.IsDropDownResizable
        End Get
    End Property
    Public Overloads Overrides Function GetPaintValueSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
        ' Keep this context because PaintValue can be called with no context of its own and then
        ' falls back to this one.
        UITypeDescriptorContext = context
        Return True
    End Function
    Public Overloads Overrides Sub PaintValue(ByVal e As System.Drawing.Design.PaintValueEventArgs)
        Dim _HatchStyle As HatchStyle = CType(e.Value, HatchStyle)
        Dim Settings As New BarModel
        If e.Context IsNot Nothing Then
            ' With a context present, the instance has to be a BarModel, or the cast throws.
            Settings = CType(e.Context.Instance, BarModel)
        Else
            ' This relies on GetPaintValueSupported having run first, and the stored instance must
            ' be a BarHost.
            Settings = CType(UITypeDescriptorContext.Instance, BarHost).Settings
        End If
        Using br As Brush = New HatchBrush(_HatchStyle, Settings.ForeColor, Settings.BackColor)
            e.Graphics.FillRectangle(br, e.Bounds)
        End Using

    End Sub


End Class

#End Region




#Region "ListviewItemComparer Class"
Partial Public NotInheritable Class ListViewDateComparer
    Implements IComparer
    Private col As Integer, _colmode As SortOrder
    Sub New(ByVal column As Integer, ByVal comparermode As SortOrder)
        col = column
        _colmode = comparermode
    End Sub
    ' simplified code with extra variables
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim xItem As ListViewItem = DirectCast(x, ListViewItem)
        Dim yItem As ListViewItem = DirectCast(y, ListViewItem)
        Dim test As Integer
        If col = 0 Then
            ' Cell text is converted with the current culture; text that isn't a date throws.
            test = Date.Compare(CType(xItem.Text, Date), CType((yItem.Text), Date))
        Else
            test = Date.Compare(CType(xItem.SubItems(col).Text, Date), CType(yItem.SubItems(col).Text, Date))
        End If
        If _colmode = SortOrder.Descending Then
            ' Negating flips the order; equal dates stay at 0.
            test = -test
        End If
        Return test
    End Function

End Class
#End Region
