Imports System.IO
Imports System.Threading

''' <summary>
''' Prepares what the main form needs before it loads: the application data folders (System holds the revision history), and the error
''' dialog for errors that nothing else handles.
''' </summary>
Module AppStartup

    ''' <summary>
    ''' With debugging True, unhandled errors are left to the debugger instead of ErrorDialog.
    ''' </summary>
    Public Sub InitializeComponents(ByVal debugging As Boolean)
        For Each folder As String In New String() {AppState._appDataFolder, AppState._logFolder, AppState._backupFolder, AppState._tempFolder, AppState._exportFolder, AppState._libraryFolder, AppState._appDataFolder & "\System"}
            Directory.CreateDirectory(folder)
        Next
        If Not debugging Then
            AddHandler Application.ThreadException, AddressOf ShowErrorDialog
        End If
    End Sub

    Private Sub ShowErrorDialog(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        Dim dialog As New ErrorDialog
        dialog.ErrorBox.Text = e.Exception.Message
        dialog.txtMore.Text = e.Exception.ToString()
        dialog.btn1.Text = "&Abort"
        dialog.btn2.Text = "&Ignore"
        dialog.btn3.Visible = False
        ' Going on is offered only once the SharePodLib licence was accepted: an error before that,
        ' such as a failed Load, ends the program so that nothing runs past the check.
        dialog.btn2.Visible = DeviceState._isLicensed
        If dialog.ShowDialog() <> DialogResult.Ignore Then End
    End Sub

End Module
