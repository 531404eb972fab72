''' <summary>
''' Replaces the installed product when the form is first activated. It runs a quiet MsiExec
''' uninstall by product code, then a quiet install of the setup package into the folder from
''' argument 0, deletes that package, and finally restarts the program or asks the user to, after
''' which the process ends. Each external step is polled on the UI thread, so status text is pushed
''' with DoEvents before each wait. booUpdateInProgress stops repeated Activated events from
''' starting a second run, and strUpdaterState blocks closing while the run is under way.
''' </summary>
Public Class frmUpdate

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Forms Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public GlbAppName As String = "iPod Tag Express"
    Public GlbSetupMsi As String = "iPodTagExpressSetup.msi"
    Public GlbAppExe As String = "iPodTagExpress.exe"
    Public GlbAppGUID As String = "{4328F649-6A80-42F1-B61A-202A9CECB77F}"
    Public strUpdaterState As String = ""

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Me.Text = GlbAppName + " Product Update"
        lblUpdateStatus.Text = "Starting Update Process ..."
        Application.DoEvents()
    End Sub

    Public booUpdateInProgress As Boolean

    ' ************************************************************************************ '
    Private Sub frmUpdate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        lblUpdateStatus.Text = "Starting Update Process ..."
        Application.DoEvents()

        ' Runs on every activation before the in-progress check, so each reactivation blocks the
        ' UI for three seconds.
        System.Threading.Thread.Sleep(3000)

        Dim objProcess As Process

        Dim iProcessExit As Integer

        If Not booUpdateInProgress Then

            booUpdateInProgress = True

            lblUpdateStatus.Text = "Un-installing Version " & GlbCommandLineArgs(2) & " ..."
            Application.DoEvents()

            Dim UPSI As ProcessStartInfo = New ProcessStartInfo

            UPSI.FileName = "MsiExec.exe"
            ' /x with the product GUID removes the installed version, and /quiet shows no
            ' installer UI.
            UPSI.Arguments = "/x" + GlbAppGUID + " /quiet"
            UPSI.UseShellExecute = True

            Try

                strUpdaterState = "UNINSTALL"
                objProcess = Process.Start(UPSI)

            Catch ex As Exception

                MsgBox("Can't un-install application")
                strUpdaterState = "TERMINATE"
                End

            End Try

            iProcessExit = 0

            ' Waits for MsiExec to finish so the new install never overlaps the removal of the old
            ' version.
            Do While objProcess.HasExited = False

                System.Threading.Thread.Sleep(1000)

            Loop

            UPSI.FileName = GlbSetupMsi
            ' Quotes in argument 0 are stripped and one pair is added back, so "C:\Program
            ' Files\App" becomes INSTALLDIR="C:\Program Files\App" even when it arrives quoted.
            UPSI.Arguments = Trim("/Q INSTALLDIR=" + """" + GlbCommandLineArgs(0).Replace("""", "") + """")

            lblUpdateStatus.Text = "Installing Version " & GlbCommandLineArgs(3) & " ..."
            Application.DoEvents()

            ' The package name is relative, so the shell resolves it against this folder.
            UPSI.WorkingDirectory = GlbCommandLineArgs(0)
            UPSI.UseShellExecute = True

            Try

                objProcess = Process.Start(UPSI)

            Catch ex As Exception

                MsgBox("Can't install update")
                strUpdaterState = "TERMINATE"
                End

            End Try

            Do While Not objProcess.HasExited

                System.Threading.Thread.Sleep(1000)

            Loop

            Try

                FileSystem.Kill(GlbCommandLineArgs(0) + "\" + GlbSetupMsi)

            Catch ex As Exception

                MsgBox("Error cleaning-up:" + vbCrLf + ex.Message)

            End Try

            lblUpdateStatus.Text = "Starting " & GlbAppName & " ..."
            Application.DoEvents()

            ' Major version 5 or lower relaunches the program with argument 1 as its working
            ' folder; 6 or higher only tells the user to start it.
            If Environment.OSVersion.Version.Major <= 5 Then

                UPSI.FileName = GlbAppExe
                UPSI.Arguments = ""
                UPSI.WorkingDirectory = GlbCommandLineArgs(1)
                UPSI.UseShellExecute = False

                Try

                    objProcess = Process.Start(UPSI)

                Catch ex As Exception

                    MsgBox("Can't re-start application" & vbCrLf & ex.Message & vbCrLf & "Parameter(s): " & vbCrLf & GlbCommandLineArgs(0) & vbCrLf & GlbCommandLineArgs(1))

                End Try

            ElseIf Environment.OSVersion.Version.Major >= 6 Then

                MsgBox("Update finished. Please start " & GlbAppName)

            End If

            strUpdaterState = "TERMINATE"
            End

        End If

    End Sub
    ' ************************************************************************************ '
    Private Sub frmUpdate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The state stays UNINSTALL from the start of removal until the run ends, so closing is
        ' refused through uninstall, install and clean-up.
        If strUpdaterState = "UNINSTALL" Then

            e.Cancel = True

        End If

    End Sub
    ' ************************************************************************************ '

End Class
