''' <summary>
''' A setup wizard that moves the user through four panels: welcome, iTunes configuration, device
''' connectivity check and registration. Each Next or Back click hides one panel and shows its
''' neighbour. The device step refuses to start while iTunes is running, then starts device
''' services, subscribes to SharePodLib connect and disconnect events, and tries to connect, showing
''' the model, version and free space. Library events reach the UI thread through Invoke, which
''' passes "bnId" for a connect and "btId" for a disconnect. The shared DeviceState._isConnecting
''' flag keeps only one set of event subscriptions active at a time.
''' </summary>
Public Class frmAppWelcome

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' All four panels are docked to fill the same area, so visibility alone decides which step is
    ''' shown, and the welcome panel starts as the only visible one.
    ''' </summary>
    Private Sub frmAppWelcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.grdPnlCheckIDeviceConnectivity.Dock = DockStyle.Fill
        Me.grdPnlConfigureITunes.Dock = DockStyle.Fill
        Me.grdPnlRegistration.Dock = DockStyle.Fill
        Me.grdPnlWelcome.Dock = DockStyle.Fill

        Me.grdPnlCheckIDeviceConnectivity.Visible = False
        Me.grdPnlConfigureITunes.Visible = False
        Me.grdPnlRegistration.Visible = False
        Me.grdPnlWelcome.Visible = True

    End Sub


    ''' <summary>
    ''' Every navigation handler hides the current panel before showing the next one, so exactly one
    ''' panel stays visible. The step order is welcome, iTunes, device check, registration.
    ''' </summary>
    Private Sub btnConfigureITunesNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigureITunesNext.Click
        Me.grdPnlConfigureITunes.Visible = False
        Me.grdPnlCheckIDeviceConnectivity.Visible = True
    End Sub

    Private Sub btnConfigureITunesBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigureITunesBack.Click
        Me.grdPnlConfigureITunes.Visible = False
        Me.grdPnlWelcome.Visible = True
    End Sub

    Private Sub btnCheckIDeviceConnectivityNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckIDeviceConnectivityNext.Click
        ' Leaving the device step releases the device, removes the event handlers and clears the
        ' connecting flag, then blocks the UI thread for one second. Any exception is swallowed,
        ' so the move to registration always happens.
        Me.Cursor = Cursors.WaitCursor
        Try
            DeviceState.ReleaseDevice(True)
            UnloadIPodHandlers()
            DeviceState._isConnecting = False
            System.Threading.Thread.Sleep(1000)
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Arrow

        Me.grdPnlCheckIDeviceConnectivity.Visible = False
        Me.grdPnlRegistration.Visible = True
    End Sub

    Private Sub btnCheckIDeviceConnectivityBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckIDeviceConnectivityBack.Click
        Me.grdPnlCheckIDeviceConnectivity.Visible = False
        Me.grdPnlConfigureITunes.Visible = True
    End Sub

    Private Sub btnCheckDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckDevice.Click
        ' GetProcessesByName matches the process name without its extension, and any running
        ' instance blocks the check.
        Dim results() As Process = Process.GetProcessesByName("iTunes")

        If results.Length > 0 Then
            MsgBox("Please close Apple iTunes before proceeding")
            Exit Sub
        End If

        ' "bnId" selects the connect branch of ManageDeviceConnectivity. Any value other than
        ' "btId" behaves the same way.
        ManageDeviceConnectivity("bnId")
    End Sub

    ''' <summary>
    ''' Delegate matching ManageDeviceConnectivity, so events raised off the UI thread can be passed
    ''' to Me.Invoke together with the branch value.
    ''' </summary>
    Public Delegate Sub StatusHandler(ByVal value As String)

    ''' <summary>
    ''' Branches on value: "btId" handles a disconnect, and any other value runs a full
    ''' initialise-and-connect attempt.
    ''' </summary>
    Private Sub ManageDeviceConnectivity(ByVal value As String)
        If value = "btId" Then
            Try
                ' When _isMissing is set, this disconnect only clears the flag and leaves the
                ' panel untouched. Otherwise the panel is reset to its searching state.
                DeviceState.ReleaseDevice(True)
                If DeviceState._isMissing Then
                    DeviceState._isMissing = False
                Else
                    Me.lblCheckIDeviceConnectivityPrompt.Visible = False
                    ' Red text marks an earlier unsupported-version warning. It is restored to the
                    ' default message and colour so the warning does not outlive the device.
                    If (Me.lblCheckIDeviceConnectivityParagraph.ForeColor = System.Drawing.Color.Red) Then
                        Me.lblCheckIDeviceConnectivityParagraph.Text = "No iPod/iPhone devices detected"
                        Me.lblCheckIDeviceConnectivityParagraph.ForeColor = System.Drawing.Color.DarkSlateGray
                    End If
                    Me.grdPnlCheckIDeviceConnectivity.SetText(".

Searching!")
                End If

                System.Windows.Forms.Application.DoEvents()
            Catch ex As Exception
                Throw ex
            End Try
        Else
            ' A failure to start services is fatal: the message is shown and End terminates the
            ' whole application.
            Try
                DeviceState.InitializeServices()
                System.Windows.Forms.Application.DoEvents()
                ' Subscribes only while _isConnecting is False, so repeated checks do not stack
                ' duplicate handlers.
                InitIPodHandlers()
            Catch ex As Exception
                Me.Cursor = Cursors.Arrow
                MsgBox("Problem reading iPod due to: " & ex.Message)
                End
            End Try

            Try
                Me.Cursor = Cursors.WaitCursor
                Me.lblCheckIDeviceConnectivityPrompt.Visible = False
                Me.grdPnlCheckIDeviceConnectivity.SetTextColor(System.Drawing.Color.SteelBlue)
                Me.grdPnlCheckIDeviceConnectivity.SetTextFont(New System.Drawing.Font("Segoe UI", 18, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
                Me.grdPnlCheckIDeviceConnectivity.SetText("Searching  ")
                ' DoEvents lets the "Searching" text and font paint before the blocking TryConnect
                ' call.
                System.Windows.Forms.Application.DoEvents()

                ' A failed TryConnect and a device that is connected but not ready both show the
                ' same message, restore the cursor and leave early.
                If DeviceState.TryConnect() Then
                    If DeviceState.IsConnectedAndReady() Then
                        ' Waits 1.5 seconds on the UI thread before reading the file system sizes.
                        System.Threading.Thread.Sleep(1500)
                        UpdateDeviceConsumptionStats()
                        Me.lblCheckIDeviceConnectivityPrompt.Visible = True
                    Else
                        Me.grdPnlCheckIDeviceConnectivity.SetText("No iPods/iPhones detected")
                        Me.Cursor = Cursors.Arrow
                        Exit Sub
                    End If
                Else
                    Me.grdPnlCheckIDeviceConnectivity.SetText("No iPods/iPhones detected")
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If

                ' Only the first character of the version is tested. For example, "1.1.4" starts
                ' with "1" and shows the red unsupported paragraph.
                If Strings.Left(DeviceState.GetIPod().DeviceInfo.Version, 1) = "1" Then
                    Me.lblCheckIDeviceConnectivityParagraph.Text = "Apple Inc. no longer supports 1.x series devices"
                    Me.lblCheckIDeviceConnectivityParagraph.ForeColor = System.Drawing.Color.Red
                End If
            Catch ex As Exception
                Me.grdPnlCheckIDeviceConnectivity.SetText("Problem reading iPod")
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End Try

            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    Public Sub InitIPodHandlers()
        ' The iPod handles should only be initialised at startup if they are not initialised
        If DeviceState._isConnecting = False Then
            Try
                ' ListenForDeviceChanges receives the form's window handle. _isConnecting becomes
                ' True only after all three calls succeed, so after a failure the next call tries
                ' again.
                AddHandler SharePodLib.Device.IPodConnected, AddressOf IPodConnectedEventHandler
                AddHandler SharePodLib.Device.IPodDisconnected, AddressOf IPodDisconnectedEventHandler
                SharePodLib.Device.ListenForDeviceChanges(Me.Handle)
                DeviceState._isConnecting = True
            Catch ex As Exception
                MsgBox("Failed to initialise iPod because: " & ex.Message)
            End Try
        End If
    End Sub

    Public Sub UnloadIPodHandlers()
        Try
            ' Mirrors InitIPodHandlers. RemoveHandler for a delegate that was never added has no
            ' effect, and other exceptions go to the caller.
            RemoveHandler SharePodLib.Device.IPodConnected, AddressOf IPodConnectedEventHandler
            RemoveHandler SharePodLib.Device.IPodDisconnected, AddressOf IPodDisconnectedEventHandler
            SharePodLib.Device.StopListeningForDeviceChanges()
            DeviceState._isConnecting = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    '... Account for an ipod/iphone being connected to system
    Private Sub IPodConnectedEventHandler(ByVal sender As SharePodLib.IPod)
        Try
            Dim str As String = sender.DeviceInfo.RawDeviceDescriptor.ToString()

            ' Invoke runs ManageDeviceConnectivity synchronously on the UI thread. Any exception
            ' from the connect attempt is discarded here.
            Me.Invoke(New StatusHandler(AddressOf ManageDeviceConnectivity), "bnId")
        Catch ex As Exception
            ' Do nothing   
        End Try
    End Sub

    '... Account for an ipod/iphone being disconnected from system
    Private Sub IPodDisconnectedEventHandler(ByVal e As EventArgs)
        Dim ioIPhone As SharePodLib.IPhoneDisconnectEventArgs
        ioIPhone = CType(e, SharePodLib.IPhoneDisconnectEventArgs)
        ' Forwards the disconnect to the UI thread with "btId".
        Me.Invoke(New StatusHandler(AddressOf ManageDeviceConnectivity), "btId")
    End Sub


    '.. Keep the user updated with live device stats
    Public Sub UpdateDeviceConsumptionStats()
        ' Sizes use decimal units (1000, not 1024). Example: TotalSize 16,000,000,000 and
        ' AvailableFreeSpace 4,250,000,000 give 16 GB total and 4.25 GB free.
        Dim availableFreeSpaceinMB As Integer = CInt(Int(DeviceState.GetIPod().FileSystem.AvailableFreeSpace / 1000 / 1000))
        Dim totalSizeinMB As Integer = CInt(Int(DeviceState.GetIPod().FileSystem.TotalSize / 1000 / 1000))

        Dim availableGigaSpace As Double = Math.Round(DeviceState.GetIPod().FileSystem.AvailableFreeSpace / 1000 / 1000 / 1000, 2)
        ' Total space is rounded to whole gigabytes, while free space keeps two decimals.
        Dim totalGigaSpace As Double = Math.Round(DeviceState.GetIPod().FileSystem.TotalSize / 1000 / 1000 / 1000, 0)

        ' Uses the truncated megabyte values. With the example, (16000 - 4250) / 16000 * 100 =
        ' 73.4375.
        Dim deviceiPercentageFullQuotient As Double = ((CInt(totalSizeinMB) - CInt(availableFreeSpaceinMB)) / CInt(totalSizeinMB)) * 100

        ' GetErrorDescription is given the device FamilyId, and its result is used as the device
        ' name in the status text.
        Me.grdPnlCheckIDeviceConnectivity.SetText(DeviceState.GetErrorDescription(DeviceState.GetIPod().DeviceInfo.FamilyId) & " - Version " & DeviceState.GetIPod().DeviceInfo.Version & vbNewLine & " with " & availableGigaSpace.ToString & " GB of " & totalGigaSpace.ToString & " GB" & vbNewLine & " contents free")
    End Sub


    Private Sub btnWelcomeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWelcomeNext.Click
        Me.grdPnlWelcome.Visible = False
        Me.grdPnlConfigureITunes.Visible = True
    End Sub

    Private Sub btnWelcomeExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWelcomeExit.Click
        End
    End Sub

    Private Sub btnRegistrationFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrationFinish.Click
        ' Sets the shared UpdateFlags.ShowUpdateDialogs flag before closing the wizard.
        UpdateFlags.ShowUpdateDialogs = True
        Me.Close()
    End Sub

    '... Jumps to ipodTag Express homepage
    Private Sub btnRegistrationLearnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrationLearnMore.Click
        ' Opens the products page under the application's website address via the shell.
        System.Diagnostics.Process.Start(Global.AppInfo.AppInfo.WebsiteUrl & "/products")
    End Sub


    '... Sets the visual style back color of child buttons
    Private Sub ChangeBackColor(ByVal ctrl As Control, ByVal value As Boolean)
        ' Recurses depth-first, so buttons inside nested containers at any depth are reached.
        For Each c As Control In ctrl.Controls
            ChangeBackColor(c, value)
            If TypeOf c Is Button Then TryCast(c, Button).UseVisualStyleBackColor = value
        Next c
    End Sub


    ''' <summary>
    ''' Uses the same recursion as ChangeBackColor. True attaches hover handlers to each button and
    ''' False detaches them. Calling with True twice attaches each handler twice.
    ''' </summary>
    Private Sub SetButtonToTransparent(ByVal ctrl As Control, ByVal value As Boolean)
        For Each c As Control In ctrl.Controls
            SetButtonToTransparent(c, value)
            If TypeOf c Is Button Then
                If value Then
                    AddHandler c.MouseEnter, AddressOf MouseEventEnterControl
                    AddHandler c.MouseLeave, AddressOf MouseEventLeaveControl
                Else
                    RemoveHandler c.MouseEnter, AddressOf MouseEventEnterControl
                    RemoveHandler c.MouseLeave, AddressOf MouseEventLeaveControl
                End If
            End If
        Next
    End Sub


    Private Sub MouseEventEnterControl(ByVal sender As Object, ByVal e As EventArgs)
        ' DirectCast requires sender to be a Control. The hover background comes from the shared
        ' AppState._foregroundColor.
        With DirectCast(sender, Control)
            .ForeColor = Color.Black
            .BackColor = Global.AppState._foregroundColor
        End With
    End Sub


    '... Sets back color of control to system colors on mouse leave
    Private Sub MouseEventLeaveControl(ByVal sender As Object, ByVal e As EventArgs)
        With DirectCast(sender, Control)
            ' Resets to the system control colours, not to any colour the button had before the
            ' hover.
            .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
            .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        End With
    End Sub
End Class
