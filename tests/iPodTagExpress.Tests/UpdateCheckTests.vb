Imports System.Diagnostics
Imports System.Net
Imports iPodTagExpress

''' <summary>
''' Help, Check for updates, against the update server stand-in (stubs/WebServer) at the address of
''' the program's settings; the version file is named as the program asks for it.
''' </summary>
Public Class UpdateCheckTests
    Inherits MainWindowTest

    ''' <summary>
    ''' Runs the check with the server serving the given version line (none: no server; empty: no
    ''' version file) and returns the texts of the messages shown; an offered update is declined.
    ''' </summary>
    Private Shared Function CheckForUpdates(ByVal versionLine As String) As List(Of String)
        Dim form As frmMainForm = MainWindow.Form()
        Dim server As Process = Nothing
        If versionLine IsNot Nothing Then
            Dim folder As String = Path.Combine(MainWindow.Root, "www")
            Directory.CreateDirectory(folder)
            If versionLine = String.Empty Then
                File.Delete(Path.Combine(folder, "-1449007027"))
            Else
                File.WriteAllText(Path.Combine(folder, "-1449007027"), versionLine)
            End If
            server = Process.Start(New ProcessStartInfo("mono", String.Join(" ", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebServer.exe"), iPodTagExpress.My.MySettings.Default.UpdateUrl, folder, "8443")) With {.UseShellExecute = False})
            MainWindow.WaitFor(Function() Answers(iPodTagExpress.My.MySettings.Default.UpdateUrl))
        End If
        Dialogs.Messages.Clear()
        Dialogs.ExpectMessage("No")
        form._checkForUpdatesMenuItem.PerformClick()
        If server IsNot Nothing Then server.Kill()
        Return Dialogs.Messages
    End Function

    Private Shared Function Answers(ByVal url As String) As Boolean
        Try
            WebRequest.Create(url).GetResponse().Close()
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub ANewerRevisionOnTheServerIsOffered()
        Assert.Equal({"-1449006111"}, CheckForUpdates(String.Join(",", AppInfo.AppInfo.ReleaseTitle, "setup", AppInfo.AppInfo.ReleaseRevision & "1", "Update.exe", AppInfo.AppInfo.ReleaseDate)))
    End Sub

    <Fact>
    Public Sub TheSameRevisionAndDateAreUpToDate()
        Assert.Equal({"-1449006291"}, CheckForUpdates(String.Join(",", AppInfo.AppInfo.ReleaseTitle, "setup", AppInfo.AppInfo.ReleaseRevision, "Update.exe", AppInfo.AppInfo.ReleaseDate)))
    End Sub

    <Fact>
    Public Sub AnUnreachableServerGetsTheProgramsMessage()
        Dim messages As List(Of String) = CheckForUpdates(Nothing)
        Assert.StartsWith("There was a Problem accessing the Update Server", Assert.Single(messages))
    End Sub

    <Fact>
    Public Sub AMissingVersionFileShowsOnlyItsError()
        Assert.StartsWith("The remote server returned an error: (404)", Assert.Single(CheckForUpdates(String.Empty)))
    End Sub

End Class
