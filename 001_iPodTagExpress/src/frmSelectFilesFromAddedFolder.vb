''' <summary>
''' Shows a checklist of audio files found in an added folder so the user can pick which ones to
''' copy and in what order. The caller fills colFilesToCopy with ListViewItems before the form
''' loads, and Load moves them into the list view. When Begin Copy is clicked, the collection is
''' refilled with only the checked items in their on-screen order. Any other way of closing empties
''' the collection. Window size, position and maximized state are stored in value slots on the main
''' form when the form closes and read back on load. Context-menu handlers check, reorder, sort or
''' preview the selected rows.
''' </summary>
Public Class frmSelectFilesFromAddedFolder
    ''' <summary>
    ''' Input and output of the form: read once in Load, then either cleared or rebuilt from the
    ''' checked rows before the form closes.
    ''' </summary>
    Public colFilesToCopy As Collection
    ''' <summary>
    ''' Stays True unless Begin Copy was clicked, so FormClosing treats Cancel, Escape and the close
    ''' box all as a cancel and empties colFilesToCopy.
    ''' </summary>
    Private blnAllowEscapeKeyPress As Boolean = True
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Load later replaces this height with the cached one, which defaults to 640.
        Me.Height = 700
        Me.tsslStatus.Text = String.Empty

        colFilesToCopy = New Collection

    End Sub

    Private Sub frmSelectFilesFromAddedFolder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Runs before the list is filled, so the saved geometry is applied first.
        Me.RestoreFormSizeAndPosition()

        ' The same global setting turns both the preview tooltip and the menu tooltips on or off.
        Me.SetCachedDetailsPanelTooltipState(AppGlobals._confirmOnExit)

        Me.BindToolTipsToMenuItems(AppGlobals._confirmOnExit)

        ' BeginUpdate and EndUpdate wrap the loop so a large folder is drawn once rather than
        ' after every Add.
        Me.ListViewTracksToCopy.BeginUpdate()
        For Each outListItem As ListViewItem In colFilesToCopy
            ListViewTracksToCopy.Items.Add(outListItem)
        Next
        Me.ListViewTracksToCopy.EndUpdate()
        tsslStatus.Text = colFilesToCopy.Count & " songs waiting to be added"
    End Sub

    Private Sub frmSelectFilesFromAddedFolder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If Me.blnAllowEscapeKeyPress = True Then
            colFilesToCopy.Clear()
        End If

        ' Bounds are saved only in the normal state, so the maximized or minimized size never
        ' overwrites the size used to restore the window.
        If Me.WindowState <> FormWindowState.Maximized AndAlso Me.WindowState <> FormWindowState.Minimized Then
            My.Forms.frmMainForm.FilterSlotButton83.SetValue(Me.Top, True)
            My.Forms.frmMainForm.FilterSlotButton84.SetValue(Me.Left, True)
            My.Forms.frmMainForm.FilterSlotButton85.SetValue(Me.Width, True)
            My.Forms.frmMainForm.FilterSlotButton86.SetValue(Me.Height, True)
        End If
        ' The maximized flag is saved in every window state; a minimized window is stored as not
        ' maximized and reopens as Normal.
        My.Forms.frmMainForm.FilterSlotButton87.SetValue(IIf(Me.WindowState = FormWindowState.Maximized, True, False), True)
    End Sub

    Private Sub RestoreFormSizeAndPosition()
        ' A missing top or left comes back as 0, while width and height default to 1000 and 640.
        Dim cachedTop As Integer = My.Forms.frmMainForm.FilterSlotButton83.GetValue(Nothing)
        Dim cachedLeft As Integer = My.Forms.frmMainForm.FilterSlotButton84.GetValue(Nothing)
        Dim cachedWidth As Integer = My.Forms.frmMainForm.FilterSlotButton85.GetValue(1000)
        Dim cachedHeight As Integer = My.Forms.frmMainForm.FilterSlotButton86.GetValue(640)

        Me.Width = cachedWidth
        Me.Height = cachedHeight

        ' A saved position of exactly (0,0) counts as no saved position, so the form is centered;
        ' a window really placed at the top-left corner is also reopened centered.
        If cachedTop = 0 AndAlso cachedLeft = 0 Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = cachedTop
            Me.Left = cachedLeft
        End If

        Me.WindowState = IIf(CBool(My.Forms.frmMainForm.FilterSlotButton87.GetValue(False)), FormWindowState.Maximized, FormWindowState.Normal)

    End Sub

    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_MINIMIZE As Integer = &HF020

        ' Every system command first resumes the header's layout. Only minimize suspends it, so
        ' restoring the window turns layout back on.
        If m.Msg = WM_SYSCOMMAND Then
            ' The low four bits of wParam are masked off before the compare, so for example &HF022
            ' becomes &HF020 and still counts as a minimize.
            Dim command As Integer = m.WParam.ToInt32 And &HFFF0
            Me.grdPnlHeader.SetSuspendLayout(False)
            If command = SC_MINIMIZE Then
                Me.grdPnlHeader.SetSuspendLayout(True)
            End If

        End If

        MyBase.WndProc(m)

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub tsmiUnCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiUnCheck.Click
        ' Only the highlighted rows are changed; the checkmarks on other rows stay as they are.
        For Each lviSelectedItem As ListViewItem In Me.ListViewTracksToCopy.SelectedItems
            lviSelectedItem.Checked = False
        Next
    End Sub

    Private Sub tsmiCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCheck.Click
        For Each lviSelectedItem As ListViewItem In Me.ListViewTracksToCopy.SelectedItems
            lviSelectedItem.Checked = True
        Next
    End Sub

    Private Sub tsmiSortByTrackNum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSortByTrackNum.Click
        ' Sorting needs at least two selected rows; with fewer, a message box is shown and nothing
        ' changes.
        If Me.ListViewTracksToCopy.SelectedItems.Count < 2 Then
            MsgBox("Can't sort less than 2 items, dumbass.")
            Exit Sub
        End If

        Me.SortSelectedItemsByTrackNum()
        Exit Sub
    End Sub

    Private Sub tsmiMoveToTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMoveToTop.Click
        ' Moved rows go to indexes 0, 1, 2 and so on, so each one lands right after the one moved
        ' before it.
        Dim intCount As Integer = 0

        If Me.ListViewTracksToCopy.SelectedItems.Count > 0 Then
            For Each lviSelectedItem As ListViewItem In Me.ListViewTracksToCopy.SelectedItems
                Dim outItem = lviSelectedItem
                outItem.Remove()
                Me.ListViewTracksToCopy.Items.Insert(intCount, outItem)
                intCount += 1
            Next
        End If

    End Sub

    Private Sub tsmiMoveToBottom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMoveToBottom.Click
        Dim intCount As Integer = 0

        If Me.ListViewTracksToCopy.SelectedItems.Count > 0 Then
            For Each lviSelectedItem As ListViewItem In Me.ListViewTracksToCopy.SelectedItems
                Dim outItem = lviSelectedItem
                outItem.Remove()
                ' Add appends at the end, so moved rows follow all unselected rows in the order
                ' they were moved.
                Me.ListViewTracksToCopy.Items.Add(outItem)
            Next
        End If
    End Sub

    Private Sub btnBeginCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeginCopy.Click

        ' The collection is rebuilt from the current list order, so any moving or sorting done in
        ' the form decides the copy order.
        Me.colFilesToCopy.Clear()

        For Each outVariable In Me.ListViewTracksToCopy.Items
            Dim outListItem As ListViewItem = CType(outVariable, ListViewItem)
            If outListItem.Checked = True Then
                Me.colFilesToCopy.Add(outListItem)
            End If
        Next

        ' Clearing the flag makes FormClosing keep the rebuilt collection for the caller.
        Me.blnAllowEscapeKeyPress = False
        Me.Close()
    End Sub

    Private Sub SortSelectedItemsByTrackNum()
        ' A VB array declared (Count, 1) has Count+1 rows and 2 columns. The extra row lets the
        ' inner loop read innerCount + 1 on its last pass. Column 0 holds the track number and
        ' column 1 holds the ListViewItem.
        Dim arrSortMultiDim(Me.ListViewTracksToCopy.SelectedItems.Count, 1) As Object

        ' The position of the first selected row is saved before any rows are removed. The sorted
        ' block is put back at this index.
        Dim intCurrentIndex As Integer = Me.ListViewTracksToCopy.SelectedItems(0).Index
        Dim intTotalSelectedItems As Integer = Me.ListViewTracksToCopy.SelectedItems.Count

        Dim outItemCount As Integer = 0
        For Each lviOutItem As ListViewItem In Me.ListViewTracksToCopy.SelectedItems
            Try
                ' A blank or non-numeric track number fails CInt, and that row is sorted as track
                ' 0.
                arrSortMultiDim(outItemCount, 0) = CInt(lviOutItem.SubItems(Me.colTagTrackNum.Index).Text)
            Catch ex As Exception
                'This just happens when the item does not have a track number entered
                arrSortMultiDim(outItemCount, 0) = 0
            End Try
            arrSortMultiDim(outItemCount, 1) = lviOutItem
            lviOutItem.Remove()
            outItemCount += 1
        Next

        'Find the lesser item and swap with "x"
        For outerCount As Integer = 0 To intTotalSelectedItems - 1 'How many times we have to loop
            For innerCount As Integer = 0 To intTotalSelectedItems - 1 'How many times we have to loop
                'Our "holder" code
                If arrSortMultiDim(innerCount, 0) < arrSortMultiDim(innerCount + 1, 0) Then
                    Dim outVar As Object = arrSortMultiDim(innerCount, 0)
                    Dim outVar2 As Object = arrSortMultiDim(innerCount, 1)
                    arrSortMultiDim(innerCount, 0) = arrSortMultiDim(innerCount + 1, 0)
                    arrSortMultiDim(innerCount, 1) = arrSortMultiDim(innerCount + 1, 1)
                    arrSortMultiDim(innerCount + 1, 0) = outVar
                    arrSortMultiDim(innerCount + 1, 1) = outVar2
                End If
            Next
        Next

        For outerCount As Integer = 0 To intTotalSelectedItems - 1 'How many times we have to loop
            ' Every row is inserted at the same index, which pushes earlier rows down and reverses
            ' the array. For example, tracks 3,1,2 sort to 3,2,1 and end up in the list as 1,2,3.
            Me.ListViewTracksToCopy.Items.Insert(intCurrentIndex, arrSortMultiDim(outerCount, 1))
        Next

        Try
            ' Scrolls so the row just above the sorted block is at the top of the view. When the
            ' block starts at index 0 there is no such row, and the exception is ignored.
            Me.ListViewTracksToCopy.TopItem = Me.ListViewTracksToCopy.Items.Item(intCurrentIndex - 1)
        Catch ex As Exception
            Exit Try
        End Try
    End Sub


    Private Sub tsmiSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSelectAll.Click
        Me.Cursor = Cursors.WaitCursor
        For Each lviItem As ListViewItem In Me.ListViewTracksToCopy.Items
            lviItem.Checked = True
        Next
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiSelectNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSelectNone.Click
        Me.Cursor = Cursors.WaitCursor
        For Each lviItem As ListViewItem In Me.ListViewTracksToCopy.Items
            lviItem.Checked = False
        Next
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub chkPrefSkipForm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrefSkipForm.CheckedChanged
        ' Keeps the main form's autoplay flag and its menu checkmark in step: skipping this form
        ' means autoplay is off.
        If chkPrefSkipForm.Checked = True Then
            My.Forms.frmMainForm.DisableAutoPlay = True
            My.Forms.frmMainForm.GetAutoPlayMenuItem().Checked = False
        Else
            My.Forms.frmMainForm.DisableAutoPlay = False
            My.Forms.frmMainForm.GetAutoPlayMenuItem().Checked = True
        End If
    End Sub

    Private Sub tsmiPlayTrack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPlayTrack.Click
        ' With no row selected, Item(0) below throws, and the Catch shows its message instead of
        ' playing anything.
        If Me.ListViewTracksToCopy.SelectedItems.Count > 1 Then
            MsgBox("You cannot play more than 1 track at a time")
            Exit Sub
        End If

        Try
            ' The row's Text is the full file path; the lowercased trailing segment is compared
            ' with the extension.
            Dim strFullFileName As String = Me.ListViewTracksToCopy.SelectedItems.Item(0).Text
            Dim strExtension As String = LCase(SharedState.SharedInstance.GetTrailingSegment(strFullFileName))

            If strExtension = ".ec3" Then
                MsgBox("Can't play HE-AAC (" & strExtension & ") files")
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim frmTrackDetails As New AudioPlayer
            frmTrackDetails.m_strFileName = strFullFileName
            ' The preview player is shown without a modal wait, so this form stays usable while
            ' the track plays.
            frmTrackDetails.PreserveSourceFile = True
            frmTrackDetails.Show()
            Me.Cursor = Cursors.Arrow
            Return
        Catch ex As Exception
            MsgBox("Unable to open file. Error message: " & ex.Message.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub SetCachedDetailsPanelTooltipState(ByVal blnShowToolTipsInDetailsPanel As Boolean)
        If blnShowToolTipsInDetailsPanel = True Then
            Me.ToolTipLoadFolderPreview.Active = True
        Else
            Me.ToolTipLoadFolderPreview.Active = False
        End If
    End Sub

    Private Sub BindToolTipsToMenuItems(ByVal blnBind As Boolean)
        If blnBind = True Then
            Me.tsmiPlayTrack.ToolTipText = "Play the track you have selected. This will load your audio player and preview your choosen track."
            Me.tsmiSelectAll.ToolTipText = "Checkmark all items in the list box"
            Me.tsmiSelectNone.ToolTipText = "Uncheck all items in the list box"
            Me.tsmiCheck.ToolTipText = "Check the selected items"
            Me.tsmiUnCheck.ToolTipText = "Uncheck the selected items"
            Me.tsmiSortByTrackNum.ToolTipText = "Sort the selected items by track number"
            Me.tsmiMoveToTop.ToolTipText = "Move the selected items to the top of the list"
            Me.tsmiMoveToBottom.ToolTipText = "Move the selected items to the bottom of the list"
        Else
            Me.tsmiPlayTrack.ToolTipText = String.Empty
            Me.tsmiSelectAll.ToolTipText = String.Empty
            Me.tsmiSelectNone.ToolTipText = String.Empty
            Me.tsmiCheck.ToolTipText = String.Empty
            Me.tsmiUnCheck.ToolTipText = String.Empty
            Me.tsmiSortByTrackNum.ToolTipText = String.Empty
            Me.tsmiMoveToTop.ToolTipText = String.Empty
            Me.tsmiMoveToBottom.ToolTipText = String.Empty
        End If
    End Sub

    Private Sub SetVisualStyleBackColor(ByVal ctlActiveForm As Control, ByVal blnVisualStyleBackColor As Boolean)
        ' Recurses first so Buttons inside panels and group boxes at any depth are changed; other
        ' control types are only walked through.
        For Each ctlControl As Control In ctlActiveForm.Controls
            SetVisualStyleBackColor(ctlControl, blnVisualStyleBackColor)
            If TypeOf ctlControl Is Button Then
                CType(ctlControl, Button).UseVisualStyleBackColor = blnVisualStyleBackColor
            End If
        Next

    End Sub

    Private Sub SetHoverColor(ByVal ctlActiveForm As Control, ByVal blnHoverColor As Boolean)
        For Each ctlControl As Control In ctlActiveForm.Controls
            ' Walks nested controls the same way. Each call with True adds another pair of hover
            ' handlers to every Button, and each call with False removes one pair.
            SetHoverColor(ctlControl, blnHoverColor)
            If TypeOf ctlControl Is Button Then
                If blnHoverColor = True Then
                    AddHandler ctlControl.MouseEnter, AddressOf test_MouseEnter
                    AddHandler ctlControl.MouseLeave, AddressOf test_MouseLeave
                Else
                    RemoveHandler ctlControl.MouseEnter, AddressOf test_MouseEnter
                    RemoveHandler ctlControl.MouseLeave, AddressOf test_MouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub test_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim outcontrol As Control = sender
        outcontrol.ForeColor = Color.Black
        ' Hover uses black text on the application's foreground color.
        outcontrol.BackColor = AppGlobals._foregroundColor
        outcontrol = Nothing
    End Sub
    Private Sub test_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim outcontrol As Control = sender
        ' Leaving resets to the system control colors, not to whatever colors the button had
        ' before the hover.
        outcontrol.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        outcontrol.BackColor = Color.FromKnownColor(KnownColor.Control)
        outcontrol = Nothing
    End Sub
End Class
