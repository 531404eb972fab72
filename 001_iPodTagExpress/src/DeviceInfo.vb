''' <summary>
''' Asks the user for a folder: InitialFolder and SetDescription prepare the dialog, ShowFolderDialog
''' shows it, and SelectedFolder returns the choice.
''' </summary>
Friend NotInheritable Class DeviceInfo
    Private ReadOnly _dialog As New FolderBrowserDialog

    Public Sub InitialFolder(ByVal path As String)
        _dialog.SelectedPath = path
    End Sub

    Public Sub SetDescription(ByVal text As String)
        _dialog.Description = text
    End Sub

    Public Function ShowFolderDialog() As DialogResult
        Return _dialog.ShowDialog()
    End Function

    Public Function SelectedFolder() As String
        Return _dialog.SelectedPath
    End Function

    ''' <summary>
    ''' The window that owns the dialog: its handle and its caption.
    ''' </summary>
    Friend NotInheritable Class DeviceInfoProvider
        Private ReadOnly _owner As Control

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Function baw() As IntPtr
            Return _owner.Handle
        End Function

        Public Function bax() As String
            Return _owner.Text
        End Function
    End Class
End Class
