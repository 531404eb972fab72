' Sets up, shows, resizes and closes the main form, plus small helpers for playlist flags and
' colour scaling. Load fills AppGlobals strings, runs a fixed chain of setup steps and clears
' booIsFormInitializing at the end. Playlist "marked" state lives in each ListViewItem's Tag,
' which SetPlayListMarked writes and IsPlayListMarked reads. FormClosing checks those flags to
' decide whether to ask about saving. FormClosing then sets AppGlobals._undoStack to Nothing.
#Region " Imports "
Imports System.IO.Path
Imports SharePodLib
Imports System.Drawing.Text
Imports System.Globalization.CultureInfo
Imports Microsoft.VisualBasic.Constants

#End Region

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

#Region " Controls "


#End Region

#Region " Variables "

#Region " Variables - Private - Functions "

    ''' <summary>
    ''' Returns True only when the item's Tag holds True; an unset Tag counts as unmarked.
    ''' </summary>
    Private Function IsPlayListMarked(ByVal strName As String) As Boolean

        Dim liiCollection() As ListViewItem
        Dim liiCollectionItem As ListViewItem

        ' Find matches on the item Name key, and False limits it to top-level items.
        liiCollection = _playListsListView.Items.Find(strName, False)
        ' Takes the first match and expects at least one; an empty result makes index 0 throw.
        liiCollectionItem = liiCollection(0)

        If Not liiCollectionItem.Tag Is Nothing Then

            If liiCollectionItem.Tag = True Then
                Return True
            Else
                Return False
            End If

        Else
            Return False
        End If

    End Function

#End Region

#Region " Variables - Private - Subs "

    Private Sub SetPlayListMarked(ByVal strName As String, ByVal booValue As Boolean)

        Dim liiCollection() As ListViewItem

        liiCollection = _playListsListView.Items.Find(strName, False)
        ' If several items share the name, only the first gets the flag.
        liiCollection(0).Tag = booValue

    End Sub


#End Region

#Region " Variables - Public - Functions "

    ''' <summary>
    ''' Scales each RGB channel by a percentage and forces full opacity. For example, R=200 at 50
    ''' gives 100, and CInt rounds half to even, so 255 at 50 (127.5) gives 128.
    ''' </summary>
    Public Function PctOfColor(ByVal p_clrColor As Color, _
                        ByVal p_intPct As Integer) As Color

        Dim intR As Integer
        Dim intG As Integer
        Dim intB As Integer
        Dim clr As New Color()

        ' Percentages above 100 can push a channel past 255, and FromArgb then throws.
        intR = CInt((p_clrColor.R * (p_intPct / 100)))
        intG = CInt((p_clrColor.G * (p_intPct / 100)))
        intB = CInt((p_clrColor.B * (p_intPct / 100)))

        clr = Color.FromArgb(255, intR, intG, intB)

        Return clr

    End Function

#End Region

#End Region

#Region " Events - Form "

    Private Sub InitializeMainForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Pushes a label on entry and pops it once every step below has run.
        AppGlobals._undoStack.Push("MainForm_Load")

        AppStartup.InitializeComponents(False)

        AppGlobals._selectedPath = System.AppDomain.CurrentDomain.BaseDirectory

        ' Drops the last character of the base directory, normally its trailing separator.
        AppGlobals._selectedPath = AppGlobals._selectedPath.Substring(0, AppGlobals._selectedPath.Length - 1)

        ' Compares the last 28 characters of the trimmed path with this fixed suffix.
        If Strings.Right(AppGlobals._selectedPath, 28) = "iPodTagExpress\Executables\1" Then
            AppGlobals._hasChanges = True
        End If

        LoadAppInfo()

        VerifyLicenseAndInit()

        InitializeStartup()

        LoadWindowSettings()

        CaptureStatusText()

        SaveOuSetting()

        RestoreMenuState()

        ShowBusyStatus()

        StartIPodHandlers()

        SetConnectionHint()

        ConfigureRefreshTimer()

        InitBackgroundWorker()

        ' Cleared only after every setup call has finished.
        booIsFormInitializing = False

        AppGlobals._undoStack.Pop()

    End Sub


    Private Sub ShowLoadingPanel(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Pushed without a matching Pop in this handler.
        AppGlobals._undoStack.Push(StringTable.ResolveString(-1449029676))

        ' Centres the button in the panel. A 400-wide panel with a 100-wide button gives Left =
        ' 200 - 50 = 150.
        GetButton05.Top = (GetPanelView02.Height / 2) - 10
        GetButton05.Left = (GetPanelView02.Width / 2) - (GetButton05.Width / 2)

        ' Turning the timer on here means its ticks begin only once the form is visible.
        GetTimer01.Enabled = True

    End Sub

    Private Sub CenterLoadingPanel(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        GetButton05.Top = (GetPanelView02.Height / 2) - 10
        GetButton05.Left = (GetPanelView02.Width / 2) - (GetButton05.Width / 2)

    End Sub

    Private Sub ConfirmUnsavedOnClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        AppGlobals._undoStack.Push("MainForm_FormClosing")

        Dim booPlayListHasChanged As Boolean = False

        ' Scans every playlist without stopping early, and one marked list is enough to prompt.
        For Each lviPlayList As ListViewItem In _playListsListView.Items
            If IsPlayListMarked(lviPlayList.Name) = True Then
                booPlayListHasChanged = True
            End If
        Next

        If booPlayListHasChanged = True Then

            Dim dlr As DialogResult

            dlr = Me.ConfirmSavePlayLists

            If dlr = Windows.Forms.DialogResult.Yes Then
                ' A False result opens a second prompt. Yes retries the save once, No closes
                ' without saving and Cancel keeps the form open.
                If Not DeviceState.SaveIfNeeded() = True Then

                    Dim drXMLResult As DialogResult

                    drXMLResult = MsgBox(My.Resources.XMLMissformedMessage, MsgBoxStyle.YesNoCancel, _
                                      My.Resources.XMLMissformedTitle)

                    If drXMLResult = Windows.Forms.DialogResult.Yes Then
                        Call DeviceState.SaveIfNeeded()
                    ElseIf drXMLResult = Windows.Forms.DialogResult.No Then
                        'Do Nothing
                    ElseIf drXMLResult = Windows.Forms.DialogResult.Cancel Then
                        ' Setting e.Cancel stops the close, and Exit Sub skips the status update,
                        ' layout save and stack release below.
                        e.Cancel = True
                        Exit Sub
                    End If

                End If

            ElseIf dlr = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            ElseIf dlr = Windows.Forms.DialogResult.No Then
                'Do Nothing
            End If


        End If

        Try

            ' Runs the device status handler synchronously with "Force". Any exception is
            ' swallowed so closing can continue.
            Me.Invoke(New DeviceStatusHandler(AddressOf UpdateDeviceStatus), New Object() {"Force"})

        Catch ex As Exception

        End Try

        If UpdateFlags.ForceDownload = True Then

            Dim frmAdvert As New frmProductAdvert
            frmAdvert.ShowDialog()
            ' Resets the flag after the dialog closes, so the dialog appears once per set flag.
            UpdateFlags.ForceDownload = False

        End If

        SaveWindowLayout()

        Try
            AppGlobals._undoStack.Clear()
        Catch ex As Exception
        Finally
            ' In Finally so the stack is set to Nothing even if Clear throws.
            AppGlobals._undoStack = Nothing
        End Try

    End Sub

#End Region

#Region " Methods - Private - Initialization "

    ''' <summary>
    ''' Seeds the AppGlobals strings from resources, the current year and a resolved table entry. It
    ''' then empties the import and last export paths and turns autosave off.
    ''' </summary>
    Private Sub LoadAppInfo()

        'Initialize Strings
        AppGlobals._artistFilter = My.Resources.LibraryName
        AppGlobals._albumFilter = My.Resources.LibraryPlaylistDescription
        AppGlobals._titleFilter = My.Resources.MakeUnknownItem
        AppGlobals._playlistName = My.Resources.ModelUnknownItem
        AppGlobals._deviceName = My.Resources.CoverArtFileName
        AppGlobals._deviceModel = System.DateTime.Now.Year.ToString
        AppGlobals._deviceFirmware = My.Resources.FirmwareUnknownItem
        AppGlobals._exportPath = StringTable.ResolveString(-1449029878)

        'Initialise the Playlists
        AppGlobals._importPath = String.Empty
        AppGlobals._lastExportPath = String.Empty
        AppGlobals._autoSave = False

    End Sub

#End Region

#Region " Methods - Private - After Initialization "

    Private Sub CaptureStatusText()

        ' Stores the current text of this toolbar button in _groupMode.
        _groupMode = ToolStripButtonWidthofText.Text


    End Sub

#End Region

End Class
