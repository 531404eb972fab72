''' <summary>
''' Checks a beta or stable update server for a newer release and, once the user confirms, downloads
''' and starts the new setup, then ends the application. CheckForUpdates stores the channel, and
''' CheckForBetaPrograms probes the server and parses a one-line version file. StartUpdateDownload
''' then runs a FileDownloader on its own thread, while UpdateProgress and OnStateChange drive the
''' progress form shared through ProgressFormHolder. Module fields carry state between the steps:
''' the setup name and revision parsed from the version file are used later, CheckFailed separates a
''' failed check from no update, and a non-Nothing UpdateWorker marks a running download.
''' </summary>
Module UpdateChecker

    ''' <summary>
    ''' The channel in use: 1 selects the beta URLs and file names, 2 the stable ones.
    ''' CheckForUpdates overwrites it only for 1 or 2, so any other argument keeps the previous
    ''' value, which is 0 before any valid call.
    ''' </summary>
    Public _selectedChannel As Integer
    ''' <summary>
    ''' WithEvents ties OnStateChange to whichever downloader this field holds, and assigning
    ''' Nothing detaches it.
    ''' </summary>
    Public WithEvents UpdateWorker As FileDownloader
    Dim DownloadThread As System.Threading.Thread
    Dim webServerShortFilename As String
    Dim ProgF As Form
    ''' <summary>
    ''' The revision text from field 2 of the version file, kept for the marker file and the beta
    ''' setup arguments in OnStateChange.
    ''' </summary>
    Dim ReleaseRevistion As String
    Dim serverFile As String
    Dim webServerShortFileDate As DateTime
    Dim localFileDate As DateTime
    Dim CheckFailed As Boolean
    Dim Downloadedfile As String
    Dim BytesRead As Long
    Dim MeProgF As Form
    Dim MeProgT As String

    ''' <summary>
    ''' The interactive path refuses to start a second check while a progress form is open or a
    ''' download is running, and brings that window forward instead. Both paths ask Yes/No before
    ''' downloading, and the silent prompt names the channel.
    ''' </summary>
    Public Sub CheckForUpdates(ByVal IsSilent As Boolean, ByVal VerBetaStable As Integer)
        Select Case VerBetaStable
            Case Is = 1
                _selectedChannel = 1
            Case Is = 2
                _selectedChannel = 2
        End Select
        If Not IsSilent Then
            If ProgressFormHolder.GetProgressForm() IsNot Nothing Then
                ProgressFormHolder.GetProgressForm().Activate()
                Exit Sub
            End If
            If UpdateWorker IsNot Nothing Then
                If ProgressFormHolder.GetProgressForm() IsNot Nothing Then
                    ProgressFormHolder.GetProgressForm().WindowState = FormWindowState.Normal
                    ProgressFormHolder.GetProgressForm().BringToFront()
                End If
                Exit Sub
            End If
            If ProgressFormHolder.GetProgressForm() IsNot Nothing AndAlso ProgressFormHolder.GetProgressForm().Visible Then
                ProgressFormHolder.GetProgressForm().WindowState = FormWindowState.Normal
                ProgressFormHolder.GetProgressForm().BringToFront()
            End If
        End If
        ' CheckFailed is reset on each run, so the final no-update message depends only on this
        ' run's check.
        CheckFailed = False
        Dim Yesno As MsgBoxResult
        Dim DoCancel As Boolean
        If CheckForBetaPrograms(IsSilent) Then
            If Not IsSilent Then
                Yesno = MsgBox(StringResolver.ResolveString(-1449006111), MsgBoxStyle.YesNo, "Update Found")
                If Yesno = MsgBoxResult.No Then DoCancel = True
            Else
                Dim ChannelName As String = String.Empty
                If VerBetaStable = 1 Then
                    ChannelName = StringResolver.ResolveString(-1449006206)
                ElseIf VerBetaStable = 2 Then
                    ChannelName = StringResolver.ResolveString(-1449006222)
                End If
                Dim result As MsgBoxResult = MsgBox(ChannelName & StringResolver.ResolveString(-1449006230), MsgBoxStyle.YesNo, "Update Found")
                If result = MsgBoxResult.No Then DoCancel = True
            End If
            If DoCancel Then Exit Sub
            StartUpdateDownload()
        ElseIf Not CheckFailed AndAlso Not IsSilent Then
            MsgBox(StringResolver.ResolveString(-1449006291), MsgBoxStyle.OkOnly, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the version file was read, its title matched ReleaseTitle, and either
    ''' its revision differs from ReleaseRevision or its date is later than ReleaseDate. Every
    ''' failure returns False. Connection and download failures also set CheckFailed.
    ''' </summary>
    Private Function CheckForBetaPrograms(ByVal IsSilent As Boolean) As Boolean
        Dim WebRequestO As System.Net.WebRequest
        Dim WebResponse As System.Net.WebResponse
        Dim counter As Integer
        Dim connUP, HasUpdate As Boolean
        Try
            WebRequestO = Nothing
            If _selectedChannel = 1 Then
                WebRequestO = System.Net.WebRequest.Create(AppInfo.AppInfo.BetaUpdateUrl)
            ElseIf _selectedChannel = 2 Then
                WebRequestO = System.Net.WebRequest.Create(AppInfo.AppInfo.StableUpdateUrl)
            End If
            ' Silent checks give the first request 3 s and interactive ones 5 s. With a channel
            ' other than 1 or 2, no request is created, this line throws, and the outer handler
            ' takes over.
            If IsSilent Then
                WebRequestO.Timeout = 3000
            Else
                WebRequestO.Timeout = 5000
            End If
            Try
                WebResponse = WebRequestO.GetResponse
                connUP = True
            Catch ex As Exception
                If Not IsSilent Then
                    Dim NewProgF As Form = New _frmProgress
                    ProgressFormHolder.SetProgressForm(CType(NewProgF, _frmProgress))
                    ProgressFormHolder.GetProgressForm().Text = "Connecting"
                    ProgressFormHolder.GetProgressForm().MessageLabel.Text = String.Empty
                    ProgressFormHolder.GetProgressForm().ProgressIndicator.Visible = True
                    If ProgressFormHolder.GetProgressForm().Visible = False Then
                        ProgressFormHolder.GetProgressForm().Show()
                    Else
                        ProgressFormHolder.GetProgressForm().WindowState = FormWindowState.Normal
                        ProgressFormHolder.GetProgressForm().BringToFront()
                    End If
                    Do While counter < 10 And Not ProgressFormHolder.GetProgressForm().booProgressCancel And Not connUP
                        counter += 1
                        ProgressFormHolder.GetProgressForm().MessageLabel.Text = "Please Wait: Trying to Connect. Trial #" & Trim(counter.ToString) & " out of 10"
                        ProgressFormHolder.GetProgressForm().ProgressIndicator.Value = counter * 10
                        ProgressFormHolder.GetProgressForm().BringToFront()
                        ' DoEvents keeps the progress form painting and lets its cancel flag be
                        ' set between the blocking requests.
                        Application.DoEvents()
                        Try
                            Dim RetryRequest As System.Net.WebRequest = System.Net.WebRequest.Create(WebRequestO.RequestUri)
                            RetryRequest.Timeout = 5000
                            Dim RetryResponse As System.Net.WebResponse = RetryRequest.GetResponse
                            RetryResponse.Close()
                            connUP = True
                        Catch ex2 As Exception
                            Application.DoEvents()
                        End Try
                    Loop
                    ' Closing the form and clearing the holder keeps CheckForUpdates' guard from
                    ' finding a leftover form.
                    ProgressFormHolder.GetProgressForm().Close()
                    ProgressFormHolder.SetProgressForm(Nothing)
                End If
            End Try
            ' Only the reachability result is kept; the probe request is aborted, and the version
            ' file is fetched separately below.
            WebRequestO.Abort()
            ' An unreachable server sets CheckFailed, so the caller adds no no-update message on
            ' top of this one.
            If Not connUP Then
                If Not IsSilent Then
                    MsgBox("There was a Problem accessing the Update Server. Perhaps you don't have an active internet connection. No updates could be checked at this moment. Aborting " & AppState._albumFilter & "Update Search." & vbCrLf & vbCrLf)
                End If
                CheckForBetaPrograms = False
                CheckFailed = True
                Exit Function
            Else
                ' The version file is saved in the application data folder under a
                ' channel-specific name; the parsing step below builds the same path to read it
                ' and delete it.
                Dim DownClient As New System.Net.WebClient
                If _selectedChannel = 1 Then
                    ' Download version info
                    DownClient.DownloadFile(AppInfo.AppInfo.BetaUpdateUrl & StringResolver.ResolveString(-1449007027), AppState._appDataFolder & "\" & AppInfo.AppInfo.Version2 & StringResolver.ResolveString(-1449007047))
                ElseIf _selectedChannel = 2 Then
                    ' Download version info
                    DownClient.DownloadFile(AppInfo.AppInfo.StableUpdateUrl & StringResolver.ResolveString(-1449007027), AppState._appDataFolder & "\" & AppInfo.AppInfo.StableVersionFile & StringResolver.ResolveString(-1449007047))
                End If
            End If

        Catch ex As Exception
            ' Errors are told apart by their exact message text. Any other wording reaches the
            ' final branch, which shows the raw message.
            If ex.Message.ToString = "No such host is known" Then
                If Not IsSilent Then
                    MsgBox("There was a Problem accessing the Update Server. Perhaps you don't have an active internet connection. No updates could be checked at this moment. Aborting " & AppState._albumFilter & "Update Search. The error is: " & AppInfo.AppInfo.NoHostMessage, MsgBoxStyle.OkOnly, Nothing)
                End If
                CheckForBetaPrograms = False
                CheckFailed = True
                Exit Function
            ElseIf ex.Message.ToString = "The remote server returned an error: (403) Forbidden." Then ' The Version file is missing from the Update Server
                If Not IsSilent Then
                    MsgBox("There was a Problem accessing the Update Server. Perhaps you don't have an active internet connection. No updates could be checked at this moment. Aborting " & AppState._albumFilter & StringResolver.ResolveString(-1449049544), MsgBoxStyle.OkOnly, Nothing)
                End If
                CheckForBetaPrograms = False
                CheckFailed = True
                Exit Function
            Else
                If Not IsSilent Then
                    MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
                End If
                ' This branch marks the check as failed and leaves the return value at False.
                CheckFailed = True
            End If
            Exit Function
        End Try
        ' OK, FINE, the files downloaded correctly, let's open the file downloaded and see what we have.
        Dim FFile As Integer = 1
        Dim strFileLocation As String = String.Empty
        If _selectedChannel = 1 Then
            strFileLocation = AppInfo.AppInfo.Version2
        ElseIf _selectedChannel = 2 Then
            strFileLocation = AppInfo.AppInfo.StableVersionFile
        End If
        Try
            ' Only the first line is read, and the file is closed and deleted before parsing, so
            ' it does not remain even when parsing rejects it. An empty file makes LineInput
            ' throw, which the handler below catches.
            FileOpen(FFile, AppState._appDataFolder & "\" & strFileLocation & StringResolver.ResolveString(-1449007047), OpenMode.Input)
            Dim TitleList As String() = Nothing
            Dim MenuChar As Char() = New Char(0) {","c}
            Dim FileBuffer As String = LineInput(FFile)
            FileClose(FFile)
            Kill(AppState._appDataFolder & "\" & strFileLocation & StringResolver.ResolveString(-1449007047))
            If FileBuffer IsNot Nothing Then
                TitleList = FileBuffer.Split(MenuChar)
            End If
            If TitleList IsNot Nothing Then
                ' Fields by position: 0 is the release title, which must equal ReleaseTitle or the
                ' loop stops with no update; 1 is skipped; 2 is the revision; 3 is the setup file
                ' name used by StartUpdateDownload; 4 is the release date. Missing trailing fields
                ' are simply not visited, so a three-field line can flag an update but leaves the
                ' setup name from any earlier run.
                For i As Integer = 0 To TitleList.GetUpperBound(0)
                    Select Case i
                        Case Is = 0
                            If AppInfo.AppInfo.ReleaseTitle = Trim(TitleList(i)) Then
                            Else
                                If Not IsSilent Then
                                    MsgBox("There was a Problem accessing the Release Title on the update server. The title is invalid. Cancelling Beta-Check.", MsgBoxStyle.OkOnly, Nothing)
                                End If
                                HasUpdate = False
                                Exit For
                            End If
                        Case Is = 1
                            'Filename
                        Case Is = 2
                            ReleaseRevistion = Trim(TitleList(i))
                            ' Any difference counts as an update, not only a higher value; "12"
                            ' against "11" and "11" against "12" both set HasUpdate.
                            If AppInfo.AppInfo.ReleaseRevision = ReleaseRevistion Then
                            Else
                                HasUpdate = True
                            End If
                        Case Is = 3
                            webServerShortFilename = Trim(TitleList(i))
                        Case Is = 4
                            serverFile = Trim(TitleList(i))
                            ' Both dates are read by position from fixed-width text: characters
                            ' 1-2 are the month, 4-5 the day and the last four the year. Val turns
                            ' a non-numeric part into 0, and DateSerial rolls out-of-range parts
                            ' over instead of failing, so month 0 becomes December of the year
                            ' before.
                            Dim LocalFileYear As Integer = CInt(Val(Right(AppInfo.AppInfo.ReleaseDate, 4)))
                            Dim LocalFileMonth As Integer = CInt(Val(Left(AppInfo.AppInfo.ReleaseDate, 2)))
                            Dim LocalFileDay As Integer = CInt(Val(Mid(AppInfo.AppInfo.ReleaseDate, 4, 2)))

                            localFileDate = DateSerial(LocalFileYear, LocalFileMonth, LocalFileDay)
                            Dim webServerFileYear As Integer = CInt(Val(Right(serverFile, 4)))
                            Dim webServerFileMonth As Integer = CInt(Val(Left(serverFile, 2)))
                            Dim webServerFileDay As Integer = CInt(Val(Mid(serverFile, 4, 2)))
                            webServerShortFileDate = DateSerial(webServerFileYear, webServerFileMonth, webServerFileDay)
                            ' A strictly later server date adds an update. An equal or earlier
                            ' date never clears an update already found from the revision.
                            If localFileDate < webServerShortFileDate Then
                                HasUpdate = True
                            End If
                    End Select
                Next

            End If
        Catch ex As Exception
            ' File and parse errors close the handle and return False, with CheckFailed left as
            ' reset.
            FileClose(FFile)
            If Not IsSilent Then
                MsgBox(ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
            End If
            CheckForBetaPrograms = False
            Exit Function
        End Try

        If HasUpdate Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Downloads the setup file named by the version file into the application data folder on its
    ''' own thread; OnStateChange starts it when the download completes.
    ''' </summary>
    Private Sub StartUpdateDownload()
        ' The stable URL and file name are the defaults, so any channel other than 1 downloads
        ' from the stable source.
        Dim sourceFolder As String = AppInfo.AppInfo.StableUpdateUrl
        Dim localName As String = AppInfo.AppInfo.StableVersionFile
        If _selectedChannel = 1 Then
            sourceFolder = AppInfo.AppInfo.BetaUpdateUrl
            localName = AppInfo.AppInfo.Version2
        End If
        ' For channel 1 or 2, this path matches the ExeFile that OnStateChange starts.
        Downloadedfile = AppState._appDataFolder & "\" & localName & StringResolver.ResolveString(-1449003401)
        ' The setup name comes from field 3 of the version file, so this step depends on a
        ' completed CheckForBetaPrograms run.
        UpdateWorker = New FileDownloader(sourceFolder & webServerShortFilename, Downloadedfile)
        UpdateWorker.AddProgressHandler(AddressOf UpdateProgress)
        ProgressFormHolder.SetProgressForm(New _frmProgress)
        ProgressFormHolder.GetProgressForm().Show()
        ' The download runs on its own thread, and progress and state changes come back through
        ' UpdateProgress and the StateChange event.
        DownloadThread = New System.Threading.Thread(AddressOf UpdateWorker.Start)
        DownloadThread.Start()
    End Sub

    ''' <summary>
    ''' GetProgress is treated as a fraction: 0.375 becomes 37.5, which CInt rounds to the even 38
    ''' for the indicator.
    ''' </summary>
    Private Sub UpdateProgress(ByRef Worker As FileDownloader)
        ProgressFormHolder.GetProgressForm().Text = AppState._albumFilter & StringResolver.ResolveString(-1449006816) & Format(Worker.GetProgress(), StringResolver.ResolveString(-1449006829))
        ProgressFormHolder.GetProgressForm().ProgressIndicator.Value = CInt(Worker.GetProgress() * 100)
        ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449006823) & Worker.GetBytesReceived() & StringResolver.ResolveString(-1449047784) & Worker.GetTotalBytes() & StringResolver.ResolveString(-1449003276) & Format(Worker.GetProgress(), StringResolver.ResolveString(-1449003289))
        ' Cancellation is checked each time progress is reported. Clearing UpdateWorker detaches
        ' the event handler and lets CheckForUpdates start a new run.
        If ProgressFormHolder.GetProgressForm().booProgressCancel Then
            UpdateWorker.Cancel()
            DownloadThread = Nothing
            UpdateWorker = Nothing
            If Environment.OSVersion.Platform.ToString = StringResolver.ResolveString(-1449003286) Then
                MsgBox(AppState._albumFilter & StringResolver.ResolveString(-1449003300), MsgBoxStyle.OkOnly, Nothing)
            End If
            ProgressFormHolder.GetProgressForm().Close()
            ProgressFormHolder.SetProgressForm(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' On Completed, the handler writes the revision marker, starts the downloaded setup and ends
    ''' the application. On Failed, it shows the downloader's error and releases the downloader. The
    ''' other states only update the label.
    ''' </summary>
    Private Sub OnStateChange(ByRef sender As FileDownloader, ByVal previousState As FileDownloader.DownloadState, ByVal newState As FileDownloader.DownloadState) Handles UpdateWorker.StateChange
        Select Case newState
            Case FileDownloader.DownloadState.Completed
                DownloadThread = Nothing
                UpdateWorker = Nothing
                If _selectedChannel = 1 Then
                    My.Forms._frmProgress.MessageLabel.Text = StringResolver.ResolveString(-1449003339) & AppState._appDataFolder & "\" & AppInfo.AppInfo.Version2 & StringResolver.ResolveString(-1449003359)
                ElseIf _selectedChannel = 2 Then
                    ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449003339) & AppState._appDataFolder & "\" & AppInfo.AppInfo.StableVersionFile & StringResolver.ResolveString(-1449003359)
                End If
                Try
                    ProgressFormHolder.GetProgressForm().Text = StringResolver.ResolveString(-1449003361)
                    Dim FF As Integer = FreeFile()
                    ' Either channel writes the new revision plus ".jsf" to a file named from
                    ' Version2 in the application data folder.
                    FileOpen(FF, AppState._appDataFolder & "\" & AppInfo.AppInfo.Version2 & ".xml", OpenMode.Output)
                    Print(FF, ReleaseRevistion & ".jsf")
                    FileClose(FF)

                    Dim StartInfo As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo
                    Dim ExeFile As String = String.Empty
                    Dim ExeArgs As String = String.Empty
                    If _selectedChannel = 1 Then
                        ExeFile = AppState._appDataFolder & "\" & AppInfo.AppInfo.Version2 & StringResolver.ResolveString(-1449003401)
                        ' The beta setup gets four values joined by the resolved separator: the
                        ' path base, _selectedPath, the running revision and the new one. The
                        ' stable setup gets only _selectedPath.
                        ExeArgs = AppState._appDataFolder & "\" & AppInfo.AppInfo.Version2 & StringResolver.ResolveString(-1449049938) & AppState._selectedPath & StringResolver.ResolveString(-1449049938) & AppInfo.AppInfo.ReleaseRevision & StringResolver.ResolveString(-1449049938) & ReleaseRevistion
                    ElseIf _selectedChannel = 2 Then
                        ExeFile = AppState._appDataFolder & "\" & AppInfo.AppInfo.StableVersionFile & StringResolver.ResolveString(-1449003401)
                        ExeArgs = AppState._selectedPath
                    End If

                    StartInfo.FileName = ExeFile
                    StartInfo.Arguments = ExeArgs
                    If Environment.OSVersion.Version.Major >= 6 Then
                        StartInfo.UseShellExecute = True
                    Else
                        StartInfo.UseShellExecute = True
                    End If
                    ' Whether or not the process starts, End follows and terminates this
                    ' application, so nothing after this handler runs.
                    Try
                        System.Diagnostics.Process.Start(StartInfo)
                    Catch StartEx As Exception
                        MsgBox(StringResolver.ResolveString(-1449003419) & StartEx.Message, MsgBoxStyle.OkOnly, Nothing)
                    End Try
                    ' All good so Exit
                    End
                Catch ex As Exception
                    ' A failure while writing the marker file also ends the application, after the
                    ' message.
                    MsgBox(StringResolver.ResolveString(-1449003425) & ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing)
                    End
                End Try
            Case FileDownloader.DownloadState.Connected
                ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449003473)
            Case FileDownloader.DownloadState.Connecting
                ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449003489)
            Case FileDownloader.DownloadState.Downloading
                ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449003508)
            Case FileDownloader.DownloadState.Failed
                Try
                    ProgressFormHolder.GetProgressForm().MessageLabel.Text = sender.GetErrorMessage()
                Catch ex As Exception
                    MsgBox(StringResolver.ResolveString(-1449003014) & ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
                ' Cancelling and clearing the references free the module for another check.
                UpdateWorker.Cancel()
                DownloadThread = Nothing
                UpdateWorker = Nothing
            Case FileDownloader.DownloadState.Idle
                ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449003049)
            Case FileDownloader.DownloadState.Cancelled
                ProgressFormHolder.GetProgressForm().MessageLabel.Text = StringResolver.ResolveString(-1449003046)
        End Select
    End Sub

End Module
