' Startup and settings-restore routines for the main form, all reading and writing the shared
' Global.AppState, DeviceState and Global.AppInfo.AppInfo values. VerifyLicenseAndInit runs
' LoadProductInfo before LoadSettings, and InitializeStartup builds file paths and the window
' title from AppInfo.ajl and AppInfo.ajq, which LoadProductInfo fills, so product info has to be
' loaded before InitializeStartup runs. Several routines stop the process with End when settings,
' the license check or device handler startup fail. ShowBusyStatus and StartIPodHandlers call
' Application.DoEvents so their status text paints before blocking work begins.
' ConfigureRefreshTimer uses the saved exit-confirmation flag to decide whether SetToolTips fills
' or clears the tooltips.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes the loaded settings into menu check marks, checkboxes, fonts and colors. The panel
    ''' and tab colors come from the backgrounds of two labels, with 95 passed as the percentage to
    ''' PctOfColor. The global foreground and background colors get fixed values here whatever was
    ''' saved before.
    ''' </summary>
    Private Sub RestoreMenuState()

        PanelBackColor = Me.PctOfColor(GetLabelFour().BackColor, 95)
        TabBackColor = Me.PctOfColor(GetLabelThree().BackColor, 95)

        Global.AppState._foregroundColor = Color.PowderBlue
        Global.AppState._backgroundColor = Color.Black

        GetSecondaryView().Font = PrimaryFont
        GetPrimaryView().Font = SecondaryFont
        GetUsbLoadMenuItem().Checked = DeviceState._useUsbLoad
        GetMenuItem19().Checked = RememberWindowSize
        ' The tab page is only removed, never re-added here, so turning the option back on later
        ' means putting the page back into TabPages.
        If Not RememberWindowSize Then
            GetMainTabControl().TabPages.Remove(GetTabPage02())
        End If
        GetMenuItem20().Checked = UseFastMode
        GetConfirmExitMenuItem().Checked = Global.AppState._confirmOnExit
        ' The menu shows the opposite of DisableAutoPlay, so a checked item means auto play is on.
        GetAutoPlayMenuItem().Checked = Not DisableAutoPlay
        GetAutoRefreshMenuItem().Checked = AutoRefresh
        ' AutoRefresh drives both the menu check and whether the first editor panel is shown.
        GetEditorPanelOne().Visible = AutoRefresh
        GetConnectedModeMenuItem().Checked = ConnectedMode
        GetCheckBoxSeven().Checked = ShowHiddenTags
        GetCheckBoxSix().Checked = AutoSyncOnConnect
        GetCheckBoxFive().Checked = ShowStatusBar
        GetCheckBoxThree().Checked = CompactView
        GetCheckBoxFour().Checked = ConfirmDelete
        GetLoggingCheckBox().Checked = EnableLogging
        GetCheckBoxOne().Checked = ShowGridLines
    End Sub

    ''' <summary>
    ''' Copies the pending value into DeviceState._useUsbLoad. Nothing here writes it to disk, so it
    ''' lasts only as long as DeviceState does.
    ''' </summary>
    Private Sub SaveOuSetting()
        DeviceState._useUsbLoad = PendingOuSetting
    End Sub

    ''' <summary>
    ''' Loads product strings first so the settings and column labels can use them. A False from
    ''' LoadSettings shows a message with _albumFilter between two resolved strings, then End stops
    ''' the process at once, without the normal form-closing events.
    ''' </summary>
    Private Sub VerifyLicenseAndInit()

        LoadProductInfo()

        If Not LoadSettings() Then
            MsgBox(StringResolver.ResolveString(-1449030405) & Global.AppState._albumFilter & StringResolver.ResolveString(-1449030487), MsgBoxStyle.OkOnly)
            End
        End If

        ' Reached only when LoadSettings succeeded.
        InitializeColumnLabels()
    End Sub

    Private Sub InitializeStartup()

        ' Dir returns the name of a matching file or an empty result, so Len > 0 means a file
        ' whose path is built from the app data folder, AppInfo.ajl and a resolved suffix is
        ' present.
        If Microsoft.VisualBasic.Len(Dir(Global.AppState._appDataFolder & StringResolver.ResolveString(-1449065364) & Global.AppInfo.AppInfo.ajl & StringResolver.ResolveString(-1449044776), FileAttribute.Normal)) > 0 Then
            ShowRevisionHistory(False)
            ' Checked only when the first file exists. The revision history menu item is enabled
            ' only when both files are found.
            If Microsoft.VisualBasic.Len(Dir(Global.AppState._appDataFolder & StringResolver.ResolveString(-1449065364) & Global.AppInfo.AppInfo.ajl & StringResolver.ResolveString(-1449044762), FileAttribute.Normal)) > 0 Then
                GetRevisionHistoryMenuItem().Enabled = True
            End If
        End If

        ' The setting is converted with CBool and read with True as its argument. When it is true,
        ' _isActive is set and the EULA is shown with False, and that _isActive value later keeps
        ' the license dialog from opening.
        If CBool(SettingControl62.GetValue(True)) = True Then
            Global.AppState._isActive = True
            ControlHelpers.ShowEula(False)
        End If

        ' ForceDownload and ShowUpdateDialogs are read from two setting controls, with True and
        ' False passed as their arguments.
        UpdateFlags.ForceDownload = CBool(LicenseSetting.GetValue(True))
        UpdateFlags.ShowUpdateDialogs = CBool(SettingControl63.GetValue(False))
        ' The welcome dialog opens modally whenever ShowUpdateDialogs is False, so startup waits
        ' until it is closed.
        If UpdateFlags.ShowUpdateDialogs = False Then
            Dim frmWelcome As New frmAppWelcome
            frmWelcome.ShowDialog()
        End If

        ' Tips are switched on at every start, whatever was saved.
        Global.AppState._showTips = True

        ' When the license file loads, the registry check must also pass or the process ends. In
        ' that case the title is _albumFilter, a resolved separator and AppInfo.ajq.
        If LoadLicenseFile(False) = True Then
            If Not ValidateRegistryLicense() Then
                MsgBox(Global.AppState._albumFilter & StringResolver.ResolveString(-1449030487), MsgBoxStyle.OkOnly)
                End
            End If
            Me.Text = Global.AppState._albumFilter & StringResolver.ResolveString(-1449065619) & Global.AppInfo.AppInfo.ajq
        Else
            ' No license file: the license form opens modally unless _isActive was set above, and
            ' the title gets an extra resolved suffix after AppInfo.ajq.
            If Global.AppState._isActive = False Then
                Dim frmLicense As New frmLFA
                frmLicense.ShowDialog()
            End If
            Me.Text = Global.AppState._albumFilter & StringResolver.ResolveString(-1449030516) & Global.AppInfo.AppInfo.ajq & StringResolver.ResolveString(-1449030532)
        End If

    End Sub

    ''' <summary>
    ''' Removes the first tab page, hides a panel and writes busy text in 18-point type into the
    ''' third panel view. DoEvents lets the form repaint before the caller goes on with work that
    ''' blocks the UI thread.
    ''' </summary>
    Private Sub ShowBusyStatus()
        GetMainTabControl().TabPages.Remove(GetTabPage01())
        GetPanel01().Visible = False
        GetPanelView03().SetTextColor(Color.SteelBlue)
        ' The last Font argument is the GDI character set, parsed from "0".
        GetPanelView03().SetTextFont(New Font(StringResolver.ResolveString(-1449064828), 18, FontStyle.Regular, GraphicsUnit.Point, Byte.Parse("0")))
        GetPanelView03().SetText(StringResolver.ResolveString(-1449030570))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Starts the device services if needed, shows a 20-point status message lifted 30 pixels, then
    ''' calls InitIPodHandlers.
    ''' </summary>
    Private Sub StartIPodHandlers()
        Try

            ' InitializeServices runs only while DeviceState._isLicensed is False.
            If DeviceState._isLicensed = False Then
                DeviceState.InitializeServices()
            End If

            GetPanelView02().SetTextColor(Color.SteelBlue)
            GetPanelView02().SetTextOffsetY(-30)
            GetPanelView02().SetTextFont(New Font(StringResolver.ResolveString(-1449064828), 20, FontStyle.Regular, GraphicsUnit.Point, Byte.Parse("0")))
            GetPanelView02().SetText(StringResolver.ResolveString(-1449030632))
            ' Paints the status text before InitIPodHandlers, which may take a while.
            Application.DoEvents()

            InitIPodHandlers()

        Catch ex As Exception
            'Stop the app in its tracks since this is the entry to the main application
            Cursor = Cursors.Arrow
            ' Any exception from the steps above ends up here. The cursor is reset first so the
            ' message box does not show a busy pointer, and End follows.
            MsgBox(StringResolver.ResolveString(-1449047859) & ex.Message)
            End
        End Try
    End Sub

    ''' <summary>
    ''' A False from InitializeBass writes a resolved hint to the status bar. On success the status
    ''' bar text is left as it was.
    ''' </summary>
    Private Sub SetConnectionHint()
        If Not InitializeBass() Then
            GetMainStatusBar().Text = StringResolver.ResolveString(-1449030176)
        End If
    End Sub

    ''' <summary>
    ''' Applies the connected-mode styling, hooks hover handlers on the first editor panel and sets
    ''' form activity and tooltips from _confirmOnExit.
    ''' </summary>
    Private Sub ConfigureRefreshTimer()

        ' Only the True case is applied. When ConnectedMode is False, SetControlsEnabled is not
        ' called and the current styling stays.
        If ConnectedMode = True Then
            SetControlsEnabled(True)
        End If

        WireButtonHoverHandlers(GetEditorPanelOne())
        SetFormActive(Global.AppState._confirmOnExit)
        SetToolTips(Global.AppState._confirmOnExit)

        ' Sets a 3000 ms interval but does not enable the timer. Whatever enables it decides when
        ' OnStatusTimerTick first fires.
        GetTimer01().Interval = 3000

    End Sub

    ''' <summary>
    ''' Turns the timer off first, so each enabling gives a single tick. Then it shows a resolved
    ''' status message if the device is not connected and ready, and focuses the search box.
    ''' </summary>
    Private Sub OnStatusTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        GetTimer01().Enabled = False
        If DeviceState.IsConnectedAndReady() = False Then
            GetPanelView02().SetText(StringResolver.ResolveString(-1449030239))
        End If
        ' ActiveControl and Focus are both set so the search box gets the keyboard focus.
        Me.ActiveControl = GetSearchTextBox()
        GetSearchTextBox().Focus()
    End Sub

    ''' <summary>
    ''' Sets recursive visual styling and hover hooks on five panels. The order differs by branch:
    ''' with True, the styling is applied before hooking; with False, after.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal value As Boolean)
        If value = True Then
            ' _autoSave is set to True before the hooks, so all five receive True in this branch.
            Global.AppState._autoSave = True
            ControlHelpers.SetVisualStyleRecursive(Me, False)
            ControlHelpers.HookHoverEffects(GetEditorPanelTwo(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetPanelView03(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetProgressPanel(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetEditorPanelThree(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetEditorPanelFour(), Global.AppState._autoSave)
        Else
            ' This branch does not change _autoSave, so the hooks get whatever value it already
            ' holds, which can still be True from an earlier call.
            ControlHelpers.HookHoverEffects(GetEditorPanelTwo(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetPanelView03(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetProgressPanel(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetEditorPanelThree(), Global.AppState._autoSave)
            ControlHelpers.HookHoverEffects(GetEditorPanelFour(), Global.AppState._autoSave)
            ControlHelpers.SetVisualStyleRecursive(Me, True)
        End If

    End Sub

    ''' <summary>
    ''' With True, each menu item and button gets a resolved tooltip; with False, the same controls
    ''' are cleared with String.Empty. A control added to one branch must be added to the other, or
    ''' its tooltip stays set when tips are turned off.
    ''' </summary>
    Private Sub SetToolTips(ByVal value As Boolean)
        If value = True Then
            GetMenuItemSeven().ToolTipText = StringResolver.ResolveString(-1449030274)
            GetMenuItemEight().ToolTipText = StringResolver.ResolveString(-1449030332)
            GetMenuItemTwenty().ToolTipText = StringResolver.ResolveString(-1449030369)
            GetMenuItemTwentyOne().ToolTipText = StringResolver.ResolveString(-1449030941)
            ' This is the only tooltip that includes a runtime value, _albumFilter, between two
            ' resolved parts.
            GetMenuItemTwo().ToolTipText = StringResolver.ResolveString(-1449031074) & Global.AppState._albumFilter & StringResolver.ResolveString(-1449065736)
            GetMenuItem24().ToolTipText = StringResolver.ResolveString(-1449031101)
            GetMenuItem25().ToolTipText = StringResolver.ResolveString(-1449031127)
            GetCopyCoverButton().ToolTipText = StringResolver.ResolveString(-1449030658)
            GetAnalyzeButton().ToolTipText = StringResolver.ResolveString(-1449030719)
            GetAutoRefreshMenuItem().ToolTipText = StringResolver.ResolveString(-1449030782)
            GetMenuItem19().ToolTipText = StringResolver.ResolveString(-1449030806)
            GetConfirmExitMenuItem().ToolTipText = StringResolver.ResolveString(-1449030861)
            GetUsbLoadMenuItem().ToolTipText = StringResolver.ResolveString(-1449030884)
            GetMenuItem20().ToolTipText = StringResolver.ResolveString(-1449031447)
            GetAutoPlayMenuItem().ToolTipText = StringResolver.ResolveString(-1449031552)
            GetMenuItemFifteen().ToolTipText = StringResolver.ResolveString(-1449031316)
            GetMenuItemSixteen().ToolTipText = StringResolver.ResolveString(-1449031362)
            GetMenuItemSeventeen().ToolTipText = StringResolver.ResolveString(-1449027850)
            GetConnectedModeMenuItem().ToolTipText = StringResolver.ResolveString(-1449027890)
            GetClearQueueButton().ToolTipText = StringResolver.ResolveString(-1449028018)
            GetCreateFolderButton().ToolTipText = StringResolver.ResolveString(-1449028076)
            GetVerifyConnectionButton().ToolTipText = StringResolver.ResolveString(-1449027620)
            GetMenuItemSix().ToolTipText = StringResolver.ResolveString(-1449027727)
            ' Reuses the id given to MenuItemSeven, and GetMenuItem04 reuses it again, so these
            ' items show the same tooltip text.
            GetMenuItemTwelve().ToolTipText = StringResolver.ResolveString(-1449030274)
            GetMenuItemThirteen().ToolTipText = StringResolver.ResolveString(-1449030332)
            GetMenuItemNine().ToolTipText = StringResolver.ResolveString(-1449027821)
            GetMenuItemTen().ToolTipText = StringResolver.ResolveString(-1449028375)
            GetAlbumVerifyConnectionButton().ToolTipText = StringResolver.ResolveString(-1449028513)
            GetMenuItem032().ToolTipText = StringResolver.ResolveString(-1449028236)
            GetAlbumCreateFolderButton().ToolTipText = StringResolver.ResolveString(-1449028286)
            GetMenuItemNineteen().ToolTipText = StringResolver.ResolveString(-1449028333)
            GetMenuItem26().ToolTipText = StringResolver.ResolveString(-1449028881)
            GetMenuItem05().ToolTipText = StringResolver.ResolveString(-1449028929)
            GetMenuItem062().ToolTipText = StringResolver.ResolveString(-1449028992)
            GetPlaylistClearQueueButton().ToolTipText = StringResolver.ResolveString(-1449029039)
            GetMenuItem09().ToolTipText = StringResolver.ResolveString(-1449029111)
            GetMenuItem18().ToolTipText = StringResolver.ResolveString(-1449028704)
            GetMenuItem27().ToolTipText = StringResolver.ResolveString(-1449028757)
            GetArtistAnalyzeButton().ToolTipText = StringResolver.ResolveString(-1449028843)
            GetArtistFrontButton().ToolTipText = StringResolver.ResolveString(-1449029468)
            GetMenuItem34().ToolTipText = StringResolver.ResolveString(-1449029611)
            GetSelectAllMenuItem2().ToolTipText = StringResolver.ResolveString(-1449029173)
            GetMenuItem31().ToolTipText = StringResolver.ResolveString(-1449029276)
            GetMenuItem32().ToolTipText = StringResolver.ResolveString(-1449029376)
            GetMenuItem33().ToolTipText = StringResolver.ResolveString(-1449029611)
            GetToggleListButton2().ToolTipText = StringResolver.ResolveString(-1449025933)
            GetRestoreListButton2().ToolTipText = StringResolver.ResolveString(-1449026028)
            GetMenuItem06().ToolTipText = StringResolver.ResolveString(-1449031101)
            GetMenuItem02().ToolTipText = StringResolver.ResolveString(-1449025597)
            GetAutoDownloadMenuItem().ToolTipText = StringResolver.ResolveString(-1449025678)
            GetAutoInstallMenuItem().ToolTipText = StringResolver.ResolveString(-1449025723)
            GetMenuItem04().ToolTipText = StringResolver.ResolveString(-1449030274)
            GetMenuItem052().ToolTipText = StringResolver.ResolveString(-1449030332)
            GetMenuItem08().ToolTipText = StringResolver.ResolveString(-1449025787)
            GetMenuItemEighteen().ToolTipText = StringResolver.ResolveString(-1449026378)
            GetCoverArtSizeButton().ToolTipText = StringResolver.ResolveString(-1449026421)
            GetMenuItemTwentySix().ToolTipText = StringResolver.ResolveString(-1449025933)
            GetMenuItemTwentySeven().ToolTipText = StringResolver.ResolveString(-1449026028)
            GetToggleListButton3().ToolTipText = StringResolver.ResolveString(-1449026474)
            GetRestoreListButton3().ToolTipText = StringResolver.ResolveString(-1449026064)
            GetToggleListButton4().ToolTipText = StringResolver.ResolveString(-1449026097)
            GetRestoreListButton4().ToolTipText = StringResolver.ResolveString(-1449026151)
            GetCoverArtScanButton().ToolTipText = StringResolver.ResolveString(-1449026223)
            GetCheckAtLaunchMenuItem().ToolTipText = StringResolver.ResolveString(-1449025787)
            GetUpdateCheckButton().ToolTipText = StringResolver.ResolveString(-1449026284)
            GetMenuItem212().ToolTipText = StringResolver.ResolveString(-1449026289)
            GetMenuItem222().ToolTipText = StringResolver.ResolveString(-1449026823)
            GetMenuItem232().ToolTipText = StringResolver.ResolveString(-1449026908)
            GetMenuItemFour2().ToolTipText = StringResolver.ResolveString(-1449026962)
            GetMenuItemFive().ToolTipText = StringResolver.ResolveString(-1449027014)
            GetMenuItemSix2().ToolTipText = StringResolver.ResolveString(-1449026573)
            GetRenamerButton().ToolTipText = StringResolver.ResolveString(-1449026595)
            GetMenuItem142().ToolTipText = StringResolver.ResolveString(-1449026648)
            GetMenuItem15().ToolTipText = StringResolver.ResolveString(-1449026676)
            GetRollBackButton().ToolTipText = StringResolver.ResolveString(-1449032280)
        Else
            ' Clears exactly the controls set in the True branch, in the same order.
            GetMenuItemSeven().ToolTipText = String.Empty
            GetMenuItemEight().ToolTipText = String.Empty
            GetMenuItemTwenty().ToolTipText = String.Empty
            GetMenuItemTwentyOne().ToolTipText = String.Empty
            GetMenuItemTwo().ToolTipText = String.Empty
            GetMenuItem24().ToolTipText = String.Empty
            GetMenuItem25().ToolTipText = String.Empty
            GetCopyCoverButton().ToolTipText = String.Empty
            GetAnalyzeButton().ToolTipText = String.Empty
            GetAutoRefreshMenuItem().ToolTipText = String.Empty
            GetMenuItem19().ToolTipText = String.Empty
            GetConfirmExitMenuItem().ToolTipText = String.Empty
            GetUsbLoadMenuItem().ToolTipText = String.Empty
            GetMenuItem20().ToolTipText = String.Empty
            GetAutoPlayMenuItem().ToolTipText = String.Empty
            GetMenuItemFifteen().ToolTipText = String.Empty
            GetMenuItemSixteen().ToolTipText = String.Empty
            GetMenuItemSeventeen().ToolTipText = String.Empty
            GetConnectedModeMenuItem().ToolTipText = String.Empty
            GetClearQueueButton().ToolTipText = String.Empty
            GetCreateFolderButton().ToolTipText = String.Empty
            GetVerifyConnectionButton().ToolTipText = String.Empty
            GetMenuItemSix().ToolTipText = String.Empty
            GetMenuItemTwelve().ToolTipText = String.Empty
            GetMenuItemThirteen().ToolTipText = String.Empty
            GetMenuItemNine().ToolTipText = String.Empty
            GetMenuItemTen().ToolTipText = String.Empty
            GetAlbumVerifyConnectionButton().ToolTipText = String.Empty
            GetMenuItem032().ToolTipText = String.Empty
            GetAlbumCreateFolderButton().ToolTipText = String.Empty
            GetMenuItemNineteen().ToolTipText = String.Empty
            GetMenuItem26().ToolTipText = String.Empty
            GetMenuItem05().ToolTipText = String.Empty
            GetMenuItem062().ToolTipText = String.Empty
            GetPlaylistClearQueueButton().ToolTipText = String.Empty
            GetMenuItem09().ToolTipText = String.Empty
            GetMenuItem18().ToolTipText = String.Empty
            GetMenuItem27().ToolTipText = String.Empty
            GetArtistAnalyzeButton().ToolTipText = String.Empty
            GetArtistFrontButton().ToolTipText = String.Empty
            GetMenuItem34().ToolTipText = String.Empty
            GetSelectAllMenuItem2().ToolTipText = String.Empty
            GetMenuItem31().ToolTipText = String.Empty
            GetMenuItem32().ToolTipText = String.Empty
            GetMenuItem33().ToolTipText = String.Empty
            GetToggleListButton2().ToolTipText = String.Empty
            GetRestoreListButton2().ToolTipText = String.Empty
            GetMenuItem06().ToolTipText = String.Empty
            GetMenuItem02().ToolTipText = String.Empty
            GetAutoDownloadMenuItem().ToolTipText = String.Empty
            GetAutoInstallMenuItem().ToolTipText = String.Empty
            GetMenuItem04().ToolTipText = String.Empty
            GetMenuItem052().ToolTipText = String.Empty
            GetMenuItem08().ToolTipText = String.Empty
            GetMenuItemEighteen().ToolTipText = String.Empty
            GetCoverArtSizeButton().ToolTipText = String.Empty
            GetMenuItemTwentySix().ToolTipText = String.Empty
            GetMenuItemTwentySeven().ToolTipText = String.Empty
            GetToggleListButton3().ToolTipText = String.Empty
            GetRestoreListButton3().ToolTipText = String.Empty
            GetToggleListButton4().ToolTipText = String.Empty
            GetRestoreListButton4().ToolTipText = String.Empty
            GetCoverArtScanButton().ToolTipText = String.Empty
            GetCheckAtLaunchMenuItem().ToolTipText = String.Empty
            GetUpdateCheckButton().ToolTipText = String.Empty
            GetMenuItem212().ToolTipText = String.Empty
            GetMenuItem222().ToolTipText = String.Empty
            GetMenuItem232().ToolTipText = String.Empty
            GetMenuItemFour2().ToolTipText = String.Empty
            GetMenuItemFive().ToolTipText = String.Empty
            GetMenuItemSix2().ToolTipText = String.Empty
            GetRenamerButton().ToolTipText = String.Empty
            GetMenuItem142().ToolTipText = String.Empty
            GetMenuItem15().ToolTipText = String.Empty
            GetRollBackButton().ToolTipText = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Fills the shared AppInfo fields from resolved strings. Startup code reads them later, for
    ''' example ajl in the file checks and ajq in the window title.
    ''' </summary>
    Public Sub LoadProductInfo()
        Global.AppInfo.AppInfo.ajg = StringResolver.ResolveString(-1449026720)
        Global.AppInfo.AppInfo.ajh = StringResolver.ResolveString(-1449026737)
        Global.AppInfo.AppInfo.aji = StringResolver.ResolveString(-1449026787)
        Global.AppInfo.AppInfo.ajj = StringResolver.ResolveString(-1449027376)
        Global.AppInfo.AppInfo.ajl = StringResolver.ResolveString(-1449027434)
        Global.AppInfo.AppInfo.ajm = StringResolver.ResolveString(-1449027432)
        Global.AppInfo.AppInfo.ajn = StringResolver.ResolveString(-1449027504)
        Global.AppInfo.AppInfo.ajo = StringResolver.ResolveString(-1449030083)
        ' ajp is set to String.Empty and not resolved like the other fields.
        Global.AppInfo.AppInfo.ajp = String.Empty
        Global.AppInfo.AppInfo.ajq = StringResolver.ResolveString(-1449027516)
        Global.AppInfo.AppInfo.ajr = StringResolver.ResolveString(-1449029878)
        Global.AppInfo.AppInfo.ajs = StringResolver.ResolveString(-1449027510)
        Global.AppInfo.AppInfo.ajt = StringResolver.ResolveString(-1449027562)
        ' Resolved from the same id as ajg.
        Global.AppInfo.AppInfo.aju = StringResolver.ResolveString(-1449026720)
    End Sub


End Class
