' The partial form class holds the main window's event handlers. It saves window bounds, column
' layout, fonts and option flags into setting objects, and it attaches hover colour handlers to
' buttons. It also refills the secondary list view through PopulateTrackList when a playlist
' button is clicked or a search is run, subscribes to device connect and disconnect notifications,
' and forwards menu and key events to worker methods of the form. Shared form state links these
' handlers: the click handler stores _selectedButton, which the playlist hover handlers then leave
' alone, and DeviceState._isConnecting keeps InitIPodHandlers from subscribing twice. Many
' handlers call Application.DoEvents between clearing and refilling views so the window repaints
' during long work.
Imports SharePodLib
Imports System.ComponentModel

Partial Public Class frmMainForm
    Inherits Form

    ''' <summary>
    ''' Writes every persisted value through SetValue on its setting object, passing True as the
    ''' second argument in all but one call. It is the single place where layout, fonts and flags
    ''' are captured, so a new persisted option needs its own SetValue line here.
    ''' </summary>
    Private Sub SaveWindowLayout()
        ' Bounds are stored only in the normal window state, so a session that ends maximized or
        ' minimized keeps the last normal position and size, and StartMaximized carries the
        ' maximized state separately.
        If Me.WindowState <> FormWindowState.Maximized AndAlso Me.WindowState <> FormWindowState.Minimized Then
            SavedTop.SetValue(Me.Top, True)
            SavedLeft.SetValue(Me.Left, True)
            SavedWidth.SetValue(Me.Width, True)
            SavedHeight.SetValue(Me.Height, True)
        End If

        ' IIf yields a Boolean boxed as Object, which is True only for Maximized; a window that is
        ' minimized when saved is recorded as not maximized.
        StartMaximized.SetValue(IIf(Me.WindowState = FormWindowState.Maximized, True, False), True)


        ' Widths of eight columns are stored first, and their DisplayIndex values follow; the path
        ' column contributes only its DisplayIndex, not its width.
        SettingControl06.SetValue(GetColumn12().Width, True)
        SettingControl07.SetValue(GetColumn14().Width, True)
        SettingControl08.SetValue(GetColumn15().Width, True)
        SettingControl09.SetValue(GetColumn16().Width, True)
        SettingControl10.SetValue(GetColumn17().Width, True)
        SettingControl11.SetValue(GetColumn18().Width, True)
        SettingControl12.SetValue(GetColumn19().Width, True)
        SettingControl13.SetValue(GetColumn20().Width, True)

        ' DisplayIndex records the on-screen order after the user drags columns, which can differ
        ' from each column's position in the Columns collection.
        SettingControl14.SetValue(GetColumn12().DisplayIndex, True)
        SettingControl15.SetValue(GetColumn14().DisplayIndex, True)
        SettingControl16.SetValue(GetColumn15().DisplayIndex, True)
        SettingControl17.SetValue(GetColumn16().DisplayIndex, True)
        SettingControl18.SetValue(GetColumn17().DisplayIndex, True)
        SettingControl19.SetValue(GetColumn18().DisplayIndex, True)
        SettingControl20.SetValue(GetColumn19().DisplayIndex, True)
        SettingControl21.SetValue(GetColumn20().DisplayIndex, True)
        SettingControl22.SetValue(GetPathColumn().DisplayIndex, True)

        ' A second set of seven columns, three of them fetched through playlist column getters,
        ' gets the same width-then-display-index treatment.
        SettingControl26.SetValue(GetColumn03().Width, True)
        SettingControl27.SetValue(GetColumn05().Width, True)
        SettingControl28.SetValue(GetPlaylistColumn3().Width, True)
        SettingControl29.SetValue(GetPlaylistColumn4().Width, True)
        SettingControl30.SetValue(GetPlaylistColumn5().Width, True)
        SettingControl31.SetValue(GetColumn08().Width, True)
        SettingControl32.SetValue(GetColumn07().Width, True)

        SettingControl33.SetValue(GetColumn03().DisplayIndex, True)
        SettingControl34.SetValue(GetColumn05().DisplayIndex, True)
        SettingControl35.SetValue(GetPlaylistColumn3().DisplayIndex, True)
        SettingControl36.SetValue(GetPlaylistColumn4().DisplayIndex, True)
        SettingControl37.SetValue(GetPlaylistColumn5().DisplayIndex, True)
        SettingControl38.SetValue(GetColumn08().DisplayIndex, True)
        SettingControl39.SetValue(GetColumn07().DisplayIndex, True)

        ' Each font is stored as three separate values (name, size, style) rather than as one Font
        ' object, so reading it back needs all three settings.
        SettingControl23.SetValue(PrimaryFont.Name, True)
        SettingControl25.SetValue(PrimaryFont.Size, True)
        SettingControl24.SetValue(PrimaryFont.Style, True)
        SettingControl40.SetValue(SecondaryFont.Name, True)
        SettingControl42.SetValue(SecondaryFont.Size, True)
        SettingControl41.SetValue(SecondaryFont.Style, True)

        SettingControl44.SetValue(RememberWindowSize, True)
        SettingControl44.SetValue(RememberWindowSize, True)
        SettingControl45.SetValue(UseFastMode, True)
        SettingControl46.SetValue(PendingOuSetting, True)
        ' Volume is the only value written with False as the second argument, and it is read from
        ' AppConfig.ViewOptions rather than from a form field.
        SettingControl47.SetValue(AppConfig.ViewOptions.Volume, False)
        SettingControl48.SetValue(DisableAutoPlay, True)
        SettingControl49.SetValue(Global.AppState._confirmOnExit, True)
        SettingControl50.SetValue(AutoRefresh, True)
        SettingControl51.SetValue(ConnectedMode, True)
        SettingControl52.SetValue(ShowHiddenTags, True)
        SettingControl53.SetValue(AutoSyncOnConnect, True)
        SettingControl54.SetValue(ShowStatusBar, True)
        SettingControl55.SetValue(CompactView, True)
        SettingControl56.SetValue(ConfirmDelete, True)
        SettingControl57.SetValue(EnableLogging, True)
        SettingControl58.SetValue(ShowGridLines, True)
        LastFolderPath.SetValue(LastImportPathCache, True)
        LastImportPath.SetValue(LastFolderPathCache, True)
        ' This setting is written as False on every save, whatever the current state.
        SettingControl62.SetValue(False, True)
        SettingControl63.SetValue(UpdateFlags.ShowUpdateDialogs, True)
        LicenseSetting.SetValue(UpdateFlags.ForceDownload, True)

    End Sub

    ''' <summary>
    ''' Attaches the playlist hover handlers to the direct Button children of e only; unlike
    ''' SetButtonHoverHandlers it does not recurse, and it has no removal counterpart, so calling it
    ''' twice attaches each handler twice.
    ''' </summary>
    Private Sub WireButtonHoverHandlers(ByVal e As Control)
        Dim c As Control
        For Each c In e.Controls
            If TypeOf c Is Button Then
                AddHandler c.MouseEnter, AddressOf OnPlaylistButtonHoverEnter
                AddHandler c.MouseLeave, AddressOf OnPlaylistButtonHoverLeave
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recurses depth-first into each child before testing the child itself, so buttons at any
    ''' nesting depth under ctlParent are covered. Each call with True adds one more subscription
    ''' per button; a call with False removes one, and removing a handler that was never added does
    ''' nothing.
    ''' </summary>
    Private Sub SetButtonHoverHandlers(ByVal ctlParent As Control, ByVal booValue As Boolean)
        Dim c As Control
        For Each c In ctlParent.Controls
            SetButtonHoverHandlers(c, booValue)
            If TypeOf c Is Button Then
                If booValue = True Then
                    AddHandler c.MouseEnter, AddressOf OnButtonHoverEnter
                    AddHandler c.MouseLeave, AddressOf OnButtonHoverLeave
                Else
                    RemoveHandler c.MouseEnter, AddressOf OnButtonHoverEnter
                    RemoveHandler c.MouseLeave, AddressOf OnButtonHoverLeave
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Hover highlight: black text on the shared application foreground colour. OnButtonHoverLeave
    ''' sets system control colours, so a button that had a custom BackColor before the hover loses
    ''' it on leave.
    ''' </summary>
    Private Sub OnButtonHoverEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctlX As Control = DirectCast(sender, Control)
        ctlX.ForeColor = Color.Black
        ctlX.BackColor = Global.AppState._foregroundColor
        ctlX = Nothing
    End Sub

    Private Sub OnButtonHoverLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctlX As Control = DirectCast(sender, Control)
        ctlX.ForeColor = SystemColors.ControlText
        ctlX.BackColor = SystemColors.Control
        ctlX = Nothing
    End Sub

    ''' <summary>
    ''' Returns early for the button whose Name equals the stored selected button, so the clicked
    ''' button keeps its LightBlue. sender is typed Object, so sender.Name is resolved late at run
    ''' time.
    ''' </summary>
    Private Sub OnPlaylistButtonHoverEnter(ByVal sender As Object, ByVal e As EventArgs)
        If Not _selectedButton Is Nothing Then
            If sender.Name = _selectedButton.Name Then Exit Sub
        End If
        Dim ctlButtonX As Control = DirectCast(sender, Control)
        ctlButtonX.ForeColor = Color.Black
        ctlButtonX.BackColor = clrBtnHoverColor
        ctlButtonX = Nothing
    End Sub

    Private Sub OnPlaylistButtonHoverLeave(ByVal sender As Object, ByVal e As EventArgs)
        If Not _selectedButton Is Nothing Then
            If sender.Name = _selectedButton.Name Then Exit Sub
        End If
        Dim ctlButtonX As Control = DirectCast(sender, Control)
        ' CallByName reads a property of sender, named by the resolved string, at run time. Two of
        ' the compared values restore MediumSeaGreen, a third restores Tomato or Silver, and
        ' anything else falls back to clrBtnBackColor.
        If CallByName(sender, StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449021583) Or CallByName(sender, StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449021596) Then
            ctlButtonX.ForeColor = SystemColors.ControlText
            ' When the button is disabled this branch assigns no BackColor; Silver is used here
            ' only if reading Enabled throws.
            Try
                If sender.Enabled Then
                    ctlButtonX.BackColor = Color.MediumSeaGreen
                End If
            Catch ex As Exception
                ctlButtonX.BackColor = Color.Silver
            End Try

        ElseIf CallByName(sender, StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449065177) Then
            Try
                If sender.Enabled = True Then
                    ctlButtonX.BackColor = Color.Tomato
                Else
                    ctlButtonX.BackColor = Color.Silver
                End If
            Catch ex As Exception
                ctlButtonX.ForeColor = SystemColors.ControlText
                ctlButtonX.BackColor = Color.Silver
            End Try

        Else
            ctlButtonX.BackColor = clrBtnBackColor
        End If
        ctlButtonX = Nothing
    End Sub

    ''' <summary>
    ''' Restores the previously selected button to Popup and LightGray before highlighting the new
    ''' one. Storing sender in _selectedButton makes the hover handlers skip it, so its LightBlue
    ''' stays on. The button whose Name matches the first resolved string reloads the whole device
    ''' list. Every other button filters by the value read from it through CallByName. Only that
    ''' other branch updates _previousButton.
    ''' </summary>
    Private Sub OnPlaylistButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The previous button is reset before sender is stored, so only one button at a time shows
        ' the Flat, LightBlue selected look.
        If Not _previousButton Is Nothing Then
            _previousButton.FlatStyle = Windows.Forms.FlatStyle.Popup
            _previousButton.BackColor = Color.LightGray
        End If

        _selectedButton = DirectCast(sender, Button)
        If sender.Name = StringResolver.ResolveString(-1449034840) Then
            sender.FlatStyle = Windows.Forms.FlatStyle.Flat
            ' DoEvents lets the Flat style repaint before the long LoadIpodTrackList call blocks
            ' the UI thread.
            Application.DoEvents()
            LoadIpodTrackList()
            GetSecondaryView().Items.Clear()
            Application.DoEvents()
            ' An empty filter with False as the third argument makes PopulateTrackList list
            ' everything that LoadIpodTrackList just reloaded.
            PopulateTrackList(StringResolver.ResolveString(-1449040608), String.Empty, False)
            _selectedButton.BackColor = Color.LightBlue
            Application.DoEvents()
        Else
            GetActionButton5().BackColor = Color.LightGray
            sender.FlatStyle = Windows.Forms.FlatStyle.Flat
            sender.BackColor = Color.LightBlue
            Application.DoEvents()
            GetSecondaryView().Items.Clear()
            Application.DoEvents()
            ' Filters the list by the value read from the clicked button, with True as the third
            ' argument; the search handlers pass True only for one-character text. For example, a
            ' button whose property holds "B" would list the tracks matched by "B".
            PopulateTrackList(StringResolver.ResolveString(-1449058162), CStr(CallByName(sender, StringResolver.ResolveString(-1449051060), CallType.Get)), True)
            Application.DoEvents()
            _previousButton = DirectCast(sender, Button)


        End If
    End Sub

    ''' <summary>
    ''' Returns at once if already listening, so repeated calls do not stack subscriptions. The flag
    ''' is set only after ListenForDeviceChanges returns, so a failure leaves it False and shows a
    ''' message box instead of throwing.
    ''' </summary>
    Public Sub InitIPodHandlers()
        If DeviceState._isConnecting = True Then Exit Sub
        Try
            AddHandler Device.IPodConnected, AddressOf OnDeviceConnected
            AddHandler Device.IPodDisconnected, AddressOf OnDeviceDisconnected

            ' Reading Me.Handle creates the window handle if it does not exist yet, so this works
            ' before the form is shown.
            Device.ListenForDeviceChanges(Me.Handle)
            DeviceState._isConnecting = True

        Catch ex As Exception
            MsgBox("Error adding Connect and Disconnect events! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses InitIPodHandlers and clears the flag so that a later InitIPodHandlers call
    ''' subscribes again; any exception goes to the caller.
    ''' </summary>
    Public Sub UnloadIPodHandlers()
        Try
            RemoveHandler Device.IPodConnected, AddressOf OnDeviceConnected
            RemoveHandler Device.IPodDisconnected, AddressOf OnDeviceDisconnected
            Device.StopListeningForDeviceChanges()
            DeviceState._isConnecting = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new BackgroundWorker that reports progress and can be cancelled, and attaches its
    ''' three handlers; these must be in place before RunWorkerAsync is called elsewhere.
    ''' </summary>
    Private Sub InitBackgroundWorker()
        _bgWorker = New System.ComponentModel.BackgroundWorker
        _bgWorker.WorkerReportsProgress = True
        _bgWorker.WorkerSupportsCancellation = True

        AddHandler _bgWorker.ProgressChanged, AddressOf LookupWorkerProgressChanged
        AddHandler _bgWorker.RunWorkerCompleted, AddressOf LookupWorkerCompleted
        AddHandler _bgWorker.DoWork, AddressOf LookupWorkerDoWork

    End Sub


    ''' <summary>
    ''' OnSyncActionClick and OnSyncTracksClick both run ImportFiles; OnUnsyncActionClick and
    ''' OnSyncAllClick both run ImportFolder.
    ''' </summary>
    Private Sub OnSyncActionClick(ByVal sender As Object, ByVal e As EventArgs)
        ImportFiles()
    End Sub

    Private Sub OnUnsyncActionClick(ByVal sender As Object, ByVal e As EventArgs)
        ImportFolder()
    End Sub

    Private Sub OnRefreshTracksClick(ByVal sender As Object, ByVal e As EventArgs)
        ExportPlaylistToTextFile()
    End Sub

    Private Sub OnRefreshPlaylistsClick(ByVal sender As Object, ByVal e As EventArgs)
        ImportPlaylistFromTextFile()
    End Sub

    Private Sub OnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refuses to act on an empty secondary view. _isClosing is True only while SelectMatchingRows
    ''' runs, so code that checks the flag sees it only during that selection.
    ''' </summary>
    Private Sub OnPlayAllClick(ByVal sender As Object, ByVal e As EventArgs)
        If GetSecondaryView().Items.Count = 0 Then
            MsgBox("Current playlist is empty! It can not be saved.")
            Exit Sub
        End If
        _isClosing = True
        SelectMatchingRows()
        GetSecondaryView().Focus()
        _isClosing = False
    End Sub

    Private Sub OnUndoClick(ByVal sender As Object, ByVal e As EventArgs)
        UndoLastChange()
    End Sub

    ''' <summary>
    ''' Flips RememberWindowSize and keeps the menu check and Panel01 in step with it. When on, both
    ''' tab pages are removed and re-added, so they end up last in the order TabPage02 then
    ''' TabPageOne; when off, only TabPage02 is removed.
    ''' </summary>
    Private Sub OnToggleTabsClick(ByVal sender As Object, ByVal e As EventArgs)
        If RememberWindowSize = True Then
            RememberWindowSize = False
            GetMenuItem19().Checked = RememberWindowSize
        Else
            RememberWindowSize = True
            GetMenuItem19().Checked = RememberWindowSize
        End If
        GetPanel01().Visible = RememberWindowSize

        If RememberWindowSize = True Then
            GetMainTabControl().TabPages.Remove(GetTabPage02())
            GetMainTabControl().TabPages.Remove(GetTabPageOne())
            GetMainTabControl().TabPages.Add(GetTabPage02())
            GetMainTabControl().TabPages.Add(GetTabPageOne())
        Else
            GetMainTabControl().TabPages.Remove(GetTabPage02())
        End If

    End Sub

    Private Sub OnToggleOptionGClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Ignored while the form initializes, so Checked changes made during loading do not flip
        ' the flag.
        If booIsFormInitializing = True Then Exit Sub
        If UseFastMode = True Then
            UseFastMode = False
            GetMenuItem20().Checked = UseFastMode
        Else
            UseFastMode = True
            GetMenuItem20().Checked = UseFastMode
        End If
    End Sub

    Private Sub OnToggleOptionWClick(ByVal sender As Object, ByVal e As EventArgs)
        If Me.booIsFormInitializing = True Then Exit Sub
        ' Reads the menu item's current check state and keeps it, DeviceState._useUsbLoad and
        ' PendingOuSetting in agreement; SaveWindowLayout persists PendingOuSetting.
        If Me.GetOptionWMenuItem().Checked = True Then
            GetOptionWMenuItem().Checked = False
            DeviceState._useUsbLoad = False
            PendingOuSetting = False
        Else
            GetOptionWMenuItem().Checked = True
            DeviceState._useUsbLoad = True
            PendingOuSetting = True
        End If
    End Sub

    ''' <summary>
    ''' The four sort handlers share this pattern: clear every check in the sort submenu, then pass
    ''' the chosen item to OnDeviceSelected. They differ only in that item.
    ''' </summary>
    Private Sub OnSortByDefaultClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cm As ToolStripMenuItem

        For Each cm In GetMenuItem092().DropDownItems
            cm.Checked = False
        Next

        OnDeviceSelected(GetSortDefaultMenuItem())
    End Sub

    Private Sub OnSortByNameClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cm As ToolStripMenuItem

        For Each cm In GetMenuItem092().DropDownItems
            cm.Checked = False
        Next

        OnDeviceSelected(GetMenuItem112())
    End Sub

    Private Sub OnSortByArtistClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cm As ToolStripMenuItem

        For Each cm In GetMenuItem092().DropDownItems
            cm.Checked = False
        Next

        OnDeviceSelected(GetMenuItem122())
    End Sub

    Private Sub OnSortByAlbumClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cm As ToolStripMenuItem

        For Each cm In GetMenuItem092().DropDownItems
            cm.Checked = False
        Next

        OnDeviceSelected(GetMenuItem13())
    End Sub

    ''' <summary>
    ''' SelectFont starts from the view's current font. PrimaryFont is applied to the secondary
    ''' view, and SecondaryFont (below) to the primary view; SaveWindowLayout persists both.
    ''' </summary>
    Private Sub OnChooseListFontClick(ByVal sender As Object, ByVal e As EventArgs)
        _focusedControl = GetSecondaryView()
        PrimaryFont = SelectFont(_focusedControl.Font)
        Me.GetSecondaryView().Font = PrimaryFont

    End Sub

    Private Sub OnListFontChanged(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnChooseTreeFontClick(ByVal sender As Object, ByVal e As EventArgs)
        _focusedControl = GetPrimaryView()
        SecondaryFont = SelectFont(_focusedControl.Font)
        Me.GetPrimaryView().Font = SecondaryFont
    End Sub

    Private Sub OnAboutClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim json As String = UCase(StringResolver.ResolveString(-1449021689))
        Application.DoEvents()
        ' ShowDialog blocks until the About box is closed.
        Dim frmAboutBox As New frmAbout()
        frmAboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Chooses an action from a property of sender read by CallByName. Invoke runs
    ''' UpdateDeviceStatus on the form's UI thread through the DeviceStatusHandler delegate, so
    ''' these branches also work when raised from another thread.
    ''' </summary>
    Private Sub OnRefreshDeviceClick(ByVal sender As Object, ByVal e As EventArgs)
        If CallByName(sender, StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449022230) Then
            ' The missing flag is set before the status update runs, so UpdateDeviceStatus already
            ' sees the device as missing.
            DeviceState._isMissing = True
            Try
                Me.Invoke(New DeviceStatusHandler(AddressOf UpdateDeviceStatus), New Object() {StringResolver.ResolveString(-1449047169)})
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf CallByName(sender, StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449041536) Then
            RefreshWindowTitle()
        Else
            Try
                Me.Invoke(New DeviceStatusHandler(AddressOf UpdateDeviceStatus), New Object() {StringResolver.ResolveString(-1449047155)})
            Catch ex As Exception
                ' If the Invoke fails, the status text is written directly to panel view 2
                ' instead.
                GetPanelView02().SetText(StringResolver.ResolveString(-1449022245))
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Adapter that lets the refresh logic be attached to any event and always passes fresh
    ''' EventArgs.
    ''' </summary>
    Private Sub OnRefreshDeviceEvent(ByVal sender As Object, ByVal e As EventArgs)
        OnRefreshDeviceClick(sender, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' The three search handlers differ only in the resolved field key. Trimmed empty text shows a
    ''' status message; trimmed length 1 passes True, and longer text passes False. For example, "a
    ''' " trims to length 1 and takes the True path, yet the untrimmed text is what is passed.
    ''' </summary>
    Private Sub OnSearchTrackClick(ByVal sender As Object, ByVal e As EventArgs)
        If Len(Trim(GetSearchTextBox().Text)) = 0 Then
            GetMainStatusBar().Text = StringResolver.ResolveString(-1449022294)
            Exit Sub
        End If
        GetSecondaryView().Items.Clear()
        Application.DoEvents()
        If Len(Trim(GetSearchTextBox().Text)) = 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449058162), GetSearchTextBox().Text, True)
        ElseIf Len(Trim(GetSearchTextBox().Text)) > 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449058162), GetSearchTextBox().Text, False)
        End If
    End Sub

    Private Sub OnSearchAlbumClick(ByVal sender As Object, ByVal e As EventArgs)
        If Len(Trim(GetSearchTextBox().Text)) = 0 Then
            GetMainStatusBar().Text = StringResolver.ResolveString(-1449022346)
            Exit Sub
        End If
        GetSecondaryView().Items.Clear()
        Application.DoEvents()
        If Len(Trim(GetSearchTextBox().Text)) = 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449058189), GetSearchTextBox().Text, True)
        ElseIf Len(Trim(GetSearchTextBox().Text)) > 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449058189), GetSearchTextBox().Text, False)
        End If
    End Sub

    Private Sub OnSearchArtistClick(ByVal sender As Object, ByVal e As EventArgs)
        If Len(Trim(GetSearchTextBox().Text)) = 0 Then
            GetMainStatusBar().Text = StringResolver.ResolveString(-1449022379)
            Exit Sub
        End If
        GetSecondaryView().Items.Clear()
        Application.DoEvents()
        If Len(Trim(GetSearchTextBox().Text)) = 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449062998), GetSearchTextBox().Text, True)
        ElseIf Len(Trim(GetSearchTextBox().Text)) > 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449062998), GetSearchTextBox().Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Shows the menu at offset (10, 20) in the button's client coordinates, then moves focus back
    ''' to the secondary view.
    ''' </summary>
    Private Sub OnShowFirstContextMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cm As ContextMenuStrip
        Dim btn As Button
        Dim p As Point

        'situate the menu
        cm = GetContextMenuTwo()
        btn = GetButton01()
        p = New Point(10, 20)
        cm.Show(btn, p)

        'give focus to listview
        GetSecondaryView().Focus()
    End Sub

    Private Sub OnSyncTracksClick(ByVal sender As Object, ByVal e As EventArgs)
        ImportFiles()
    End Sub

    Private Sub OnSyncAllClick(ByVal sender As Object, ByVal e As EventArgs)
        ImportFolder()
    End Sub

    Private Sub OnEmptyClick(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnShowSecondContextMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim cm As ContextMenuStrip
        Dim btn As Button
        Dim p As Point

        'situate the menu
        cm = GetContextMenuOne()
        btn = GetButton022()
        p = New Point(10, 20)
        cm.Show(btn, p)

        'give focus to listview
        GetSecondaryView().Focus()
    End Sub

    ''' <summary>
    ''' Saving needs a current playlist name; with an empty name the user is told to create one
    ''' first.
    ''' </summary>
    Private Sub OnPlaylistSaveCheck(ByVal sender As Object, ByVal e As EventArgs)
        If m_strCurrentPlaylist = String.Empty Then
            MsgBox("You have to create a new Playlist first")
            Exit Sub
        End If
        CopyPlaylistItemsToTrackList()
    End Sub

    Private Sub OnShowAllTracksClick(ByVal sender As Object, ByVal e As EventArgs)
        CopyTracksToFolder(True)
    End Sub

    Private Sub OnShowPlaylistTracksClick(ByVal sender As Object, ByVal e As EventArgs)
        MoveTracksToFolder(True)
    End Sub

    Private Sub OnShowDeviceTracksClick(ByVal sender As Object, ByVal e As EventArgs)
        RefreshWindowTitle()
    End Sub

    ''' <summary>
    ''' Inserts a placeholder entry at index 0 with image 0 and starts editing its label right away,
    ''' so the user types the new name in place. LabelEdit stays True afterwards.
    ''' </summary>
    Private Sub OnNewPlaylistClick(ByVal sender As Object, ByVal e As EventArgs)
        ResetPlaylist()
        GetPanelView03().SetText(StringResolver.ResolveString(-1449021970))
        GetPlaylistListView().Items.Insert(0, StringResolver.ResolveString(-1449021970))
        GetPlaylistListView().Items(0).ImageIndex = 0
        GetPlaylistListView().LabelEdit = True
        GetPlaylistListView().Items(0).BeginEdit()
    End Sub

    Private Sub OnRenamePlaylistClick(ByVal sender As Object, ByVal e As EventArgs)
        ExportSelectedTracks(False)
    End Sub

    Private Sub OnPlaylistOptionClick(ByVal sender As Object, ByVal e As EventArgs)
        ExportSelectedTracks(True)
    End Sub

    Private Sub OnSavePlaylistClick(ByVal sender As Object, ByVal e As EventArgs)
        SaveAndSyncPlayList(m_strCurrentPlaylist, False)
    End Sub

    Private Sub OnSyncPlaylistClick(ByVal sender As Object, ByVal e As EventArgs)
        ShufflePlaylist()
    End Sub

    Private Sub OnDeleteConfirmClick(ByVal sender As Object, ByVal e As EventArgs)
        ' ResetPlaylist runs only on Yes; No leaves everything unchanged.
        If MsgBox("Do you really want to delete the Playlist on file?", vbYesNo, "Warning") = vbYes Then ResetPlaylist()
    End Sub

    Private Sub OnCopyClick(ByVal sender As Object, ByVal e As EventArgs)
        UpdateStatusText()
    End Sub

    ''' <summary>
    ''' Because it handles the form's own KeyDown, keystrokes typed into child controls reach it
    ''' only when the form's KeyPreview is set. Ctrl+Z undoes only while the secondary view has
    ''' focus, and Delete removes tracks only from the focused primary view when at least one item
    ''' is selected.
    ''' </summary>
    Private Sub OnSearchKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Z And (e.Control = True) Then
            If GetSecondaryView().Focused = True Then UndoLastChange()
        ElseIf e.KeyCode = Keys.Delete Then
            If GetPrimaryView().Focused = True Then
                If GetPrimaryView().SelectedItems.Count > 0 Then RemoveSelectedTracks()
            End If
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub OnSearchKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Only Enter is handled. Setting Handled stops the key from being processed further by the
        ' text box.
        If e.KeyChar <> Chr(13) Then Exit Sub
        e.Handled = True
        GetSecondaryView().Items.Clear()
        Application.DoEvents()
        ' Empty text reloads the whole device list, as the reload playlist button does. One
        ' character filters with the field key and True flag of the title search, while longer
        ' text passes the reload button's key with False.
        If Len(Trim(GetSearchTextBox().Text)) = 0 Then
            LoadIpodTrackList()
            GetSecondaryView().Items.Clear()
            Application.DoEvents()
            PopulateTrackList(StringResolver.ResolveString(-1449040608), String.Empty, False)
        ElseIf Len(Trim(GetSearchTextBox().Text)) = 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449058162), CStr(GetSearchTextBox().Text), True)
        ElseIf Len(Trim(GetSearchTextBox().Text)) > 1 Then
            PopulateTrackList(StringResolver.ResolveString(-1449040608), CStr(GetSearchTextBox().Text), False)
        End If
    End Sub

    Private Sub OnTrackKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Enter in the track field applies the filter through OnFilterChanged and is marked
        ' handled so the text box does not process it further.
        If e.KeyChar = Chr(13) Then
            Call OnFilterChanged(sender, New System.EventArgs)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The six tag action handlers each forward to a single edit or override method and pass
    ''' nothing from the event.
    ''' </summary>
    Private Sub OnFilterActionOneClick(ByVal sender As Object, ByVal e As EventArgs)
        EditSelectedTag()
    End Sub

    Private Sub OnFilterActionTwoClick(ByVal sender As Object, ByVal e As EventArgs)
        OverrideArtist()
    End Sub

    Private Sub OnFilterActionThreeClick(ByVal sender As Object, ByVal e As EventArgs)
        OverrideTrackNumber()
    End Sub

    Private Sub OnFilterActionFourClick(ByVal sender As Object, ByVal e As EventArgs)
        OverrideYear()
    End Sub

    Private Sub OnFilterActionFiveClick(ByVal sender As Object, ByVal e As EventArgs)
        OverrideComposer()
    End Sub

    Private Sub OnFilterActionSixClick(ByVal sender As Object, ByVal e As EventArgs)
        OverrideGenre()
    End Sub

    ''' <summary>
    ''' Each handler passes a resolved field key to CopySelectedFieldToClipboard; the first two keys
    ''' are the same ones the track and album search handlers pass to PopulateTrackList.
    ''' </summary>
    Private Sub OnFilterByTitleClick(ByVal sender As Object, ByVal e As EventArgs)
        CopySelectedFieldToClipboard(StringResolver.ResolveString(-1449058162))
    End Sub

    Private Sub OnFilterByArtistClick(ByVal sender As Object, ByVal e As EventArgs)
        CopySelectedFieldToClipboard(StringResolver.ResolveString(-1449058189))
    End Sub

    Private Sub OnFilterByAlbumClick(ByVal sender As Object, ByVal e As EventArgs)
        CopySelectedFieldToClipboard(StringResolver.ResolveString(-1449058201))
    End Sub

    Private Sub OnFilterByGenreClick(ByVal sender As Object, ByVal e As EventArgs)
        CopySelectedFieldToClipboard(StringResolver.ResolveString(-1449063158))
    End Sub

End Class
