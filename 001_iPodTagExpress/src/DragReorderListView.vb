Imports System.Runtime.CompilerServices

''' <summary>
''' A standard ListView control with drag and drop reordering of its items enabled.
''' </summary>
Friend NotInheritable Class DragReorderListView
	Inherits ListView

#Region "Private data"

	''' <summary>
	''' This string is the drag payload. Only a drag whose text equals it is accepted as a move.
	''' </summary>
	Private m_strName As String = "MuziekData"                          'Default name
	Public DragEnabled As Boolean = True                               'Enable drag and drop by default
	' Drag and drop.
	Private m_iDragIndexBegin As Integer
	Private m_iDragIndexEnd As Integer
	Private m_bReordered As Boolean
	Private m_bSuspended As Boolean
	Private m_FileDropHandler As FileDropHandler
	Private m_ReorderedHandler As ReorderedHandler
	Private m_bItemCheckLocked As Boolean

	Public Sub New()
		DragEnabled = True                                          'Enable drag and drop by default
		Me.DoubleBuffered = True
	End Sub

#End Region

	Public Delegate Sub ReorderedHandler(ByVal name As String)
	Public Delegate Sub FileDropHandler(ByVal e As DragEventArgs)

#Region "Handlers"

	''' <summary>
	''' Synchronized locks on this instance. Combine and Remove treat Nothing as an empty list.
	''' </summary>
	<MethodImpl(MethodImplOptions.Synchronized)>
	Public Sub AddFileDropHandler(ByVal handler As FileDropHandler)
		m_FileDropHandler = DirectCast([Delegate].Combine(m_FileDropHandler, handler), FileDropHandler)
	End Sub

	<MethodImpl(MethodImplOptions.Synchronized)>
	Public Sub RemoveFileDropHandler(ByVal handler As FileDropHandler)
		m_FileDropHandler = DirectCast([Delegate].Remove(m_FileDropHandler, handler), FileDropHandler)
	End Sub

	<MethodImpl(MethodImplOptions.Synchronized)>
	Public Sub AddReorderedHandler(ByVal handler As ReorderedHandler)
		m_ReorderedHandler = DirectCast([Delegate].Combine(m_ReorderedHandler, handler), ReorderedHandler)
	End Sub

	<MethodImpl(MethodImplOptions.Synchronized)>
	Public Sub RemoveReorderedHandler(ByVal handler As ReorderedHandler)
		m_ReorderedHandler = DirectCast([Delegate].Remove(m_ReorderedHandler, handler), ReorderedHandler)
	End Sub

#End Region

#Region "Public properties"

	Public Function GetSortOrder() As System.Windows.Forms.SortOrder
		Return System.Windows.Forms.SortOrder.None
	End Function

	''' <summary>
	''' Sorting stays None whatever value is passed, so automatic sorting never undoes a drag
	''' reorder.
	''' </summary>
	Public Sub SetSortOrder(ByVal value As System.Windows.Forms.SortOrder)
		Sorting = System.Windows.Forms.SortOrder.None
	End Sub

	''' <summary>
	''' Gets a value indicating that the items have been reordered by drag and drop.
	''' </summary>
	Public Function GetReordered() As Boolean
		Return m_bReordered
	End Function

	''' <summary>
	''' Sets a value indicating that the items have been reordered by drag and drop.
	''' </summary>
	Public Sub SetReordered(ByVal value As Boolean)
		' OnDragDrop sets this flag and this class never clears it, so the host resets it after
		' handling the change.
		m_bReordered = value
	End Sub

	Public Function GetSuspended() As Boolean
		Return m_bSuspended
	End Function

	Public Sub SetSuspended(ByVal value As Boolean)
		m_bSuspended = value
	End Sub

	''' <summary>
	''' False stops the list from painting while many rows change, and True paints it again. Each
	''' False must be followed by one True, because every False call adds one BeginUpdate.
	''' </summary>
	Public Sub SetRedraw(ByVal value As Boolean)
		If value Then
			EndUpdate()
		Else
			BeginUpdate()
		End If
	End Sub

	''' <summary>
	''' True locks the check boxes against the user: the host's ItemCheck handler reads the value
	''' back through AllowItemCheck and keeps each box as it is. False lets them be changed again.
	''' </summary>
	Public Sub ApplySource(ByVal value As Boolean)
		m_bItemCheckLocked = value
	End Sub

	Public Function AllowItemCheck() As Boolean
		Return m_bItemCheckLocked
	End Function

#End Region

	''' <summary>
	''' Handles the drag and drop event.
	''' </summary>
	''' <param name="e">A DragEventArgs that contains the event data.</param>
	Protected Overrides Sub OnDragDrop(ByVal e As System.Windows.Forms.DragEventArgs)
		Dim iCount As Integer = SelectedItems.Count

		' File drops are passed to the host before the DragEnabled check, so files are accepted
		' even when reordering is off.
		If e.Data.GetDataPresent(DataFormats.FileDrop) Then
			' A local copy means a handler removed on another thread cannot become Nothing between
			' the check and the call.
			Dim dragi As FileDropHandler = m_FileDropHandler
			If dragi IsNot Nothing Then
				dragi(e)
			End If
		Else
			MyBase.OnDragDrop(e)

			' The user is probably just reordering stuff, so there is no need to go on.
			If DragEnabled = False Then
				Return
			End If

			' If no items are (being) selected, do nothing
			If SelectedItems.Count = 0 Then
				Return
			End If

			' Get the drop coordinates.
			Dim pLoc As New Point(e.X, e.Y)
			Dim pRel As Point = PointToClient(pLoc)

			' Is the mouse pointing at an item?
			Dim itemAt As ListViewItem = GetItemAt(pRel.X, pRel.Y)

			' If not, exit.
			If itemAt Is Nothing Then
				Return
			End If

			Dim iTo As Integer = itemAt.Index

			' If iTo is larger than the first drag index, do not insert the items on the
			' iTo index, but on iTo + 1 to preserve the "insert as first item" functionality.
			If iTo > SelectedItems(0).Index Then
				iTo += 1
			End If

			Dim clones As New ArrayList(SelectedItems.Count)

			' Make copies of all selected items.
			For Each item As ListViewItem In SelectedItems
				clones.Add(item.Clone())
			Next

			' Insert the items at the drop index
			For i As Integer = clones.Count - 1 To 0 Step -1
				Dim cloneItem As ListViewItem = DirectCast(clones(i), ListViewItem)
				' Mono's Clone copies Selected; a selected copy would be removed with the originals.
				cloneItem.Selected = False
				Items.Insert(iTo, cloneItem)
			Next

			' Remove the existing items.
			For Each listViewItem As ListViewItem In SelectedItems
				Items.Remove(listViewItem)
			Next

			' Set a flag.
			m_bReordered = True

			' Fire the reordered handler.
			Dim drag As ReorderedHandler = m_ReorderedHandler
			If drag IsNot Nothing Then
				' Handlers receive the control's Name property, not m_strName.
				drag(Name)
			End If

			' Give back the focus to the item the drag ended on
			If m_iDragIndexEnd >= 0 Then
				Items(m_iDragIndexEnd).Focused = True
			End If
		End If
	End Sub

	''' <summary>
	''' Raises the DragOver event.
	''' </summary>
	''' <param name="e">The DragEventArgs that contains the event data.</param>
	Protected Overrides Sub OnDragOver(ByVal e As System.Windows.Forms.DragEventArgs)
		If e.Data.GetDataPresent(DataFormats.FileDrop) Then
			' File drop
			e.Effect = DragDropEffects.All
		ElseIf DragEnabled = False Then
			' The user is probably just reordering stuff, so there is no need to go on.
			e.Effect = DragDropEffects.None
		ElseIf Not e.Data.GetDataPresent(DataFormats.Text) Then
			' The object that is being dragged is not text.
			e.Effect = DragDropEffects.None
		Else
			Try
				' And evaluates both sides, so a row without a second column throws here. The
				' Catch then lets the remaining checks decide the effect.
				If SelectedItems.Count = 1 And SelectedItems(0).SubItems(1).Text = "????" Then
					e.Effect = DragDropEffects.None
					Return
				End If
			Catch ex As Exception
				e.Effect = DragDropEffects.All
			End Try
			' Get the drop coordinates.
			Dim pLoc As New Point(e.X, e.Y)
			Dim pRel As Point = PointToClient(pLoc)

			' Is the mouse pointing at an item?
			Dim itemAt As ListViewItem = GetItemAt(pRel.X, pRel.Y)

			' If not, exit.
			If itemAt Is Nothing Then
				Return
			End If

			itemAt.Focused = True

			m_iDragIndexEnd = itemAt.Index

			' Since the dragging is a "live" operation in the listview, the first drag
			' operation is "index 0 -> index something else". We want the index where
			' the item is copied to, so this condition check takes care of that.
			If m_iDragIndexBegin >= Items.Count Then
				m_iDragIndexBegin = m_iDragIndexEnd
			End If

			Dim old As ListViewItem = Items(m_iDragIndexBegin)
			old.Focused = False
			itemAt.Focused = True

			m_iDragIndexBegin = itemAt.Index

			' Nor if the item is already selected
			For Each item As ListViewItem In SelectedItems
				If item.Index = itemAt.Index Then
					e.Effect = DragDropEffects.None
					itemAt.EnsureVisible()
					Return
				End If
			Next

			MyBase.OnDragOver(e)

			' Get the type of the object that is being dragged.
			Dim o As String = CStr(e.Data.GetData(m_strName.GetType()))

			' Compare to the name of this control to check whether the drag and drop is only
			' possible on this object.
			If o.CompareTo(m_strName) = 0 Then
				' This is the only object, so allow the move.
				e.Effect = DragDropEffects.Move
				itemAt.EnsureVisible()
			Else
				' It is not an object from this control, so disallow the move.
				e.Effect = DragDropEffects.None
			End If
		End If
	End Sub

	''' <summary>
	''' Raises the DragEnter event.
	''' </summary>
	''' <param name="e">The DragEventArgs that contains the event data.</param>
	Protected Overrides Sub OnDragEnter(ByVal e As System.Windows.Forms.DragEventArgs)
		MyBase.OnDragEnter(e)
		If DragEnabled = False Then
			' The user is probably just reordering stuff, so there is no need to go on.
			e.Effect = DragDropEffects.None
		ElseIf Not e.Data.GetDataPresent(DataFormats.Text) Then
			' The object that is being dragged is not text.
			e.Effect = DragDropEffects.None
		Else
			' Get the type of the object that is being dragged.
			Dim o As String = CStr(e.Data.GetData(m_strName.GetType()))

			' Compare to the name of this control to check whether the drag and drop is only
			' possible on this object.
			If o.CompareTo(m_strName) = 0 Then
				' This is the only object, so allow the move.
				e.Effect = DragDropEffects.Move
			Else
				' It is not an object from this control, so disallow the move.
				e.Effect = DragDropEffects.None
			End If
		End If
	End Sub

	''' <summary>
	''' Raises the ItemDrag event.
	''' </summary>
	''' <param name="e">The ItemDragEventArgs that contains the event data.</param>
	''' <redefine>Added DoDragDrop function</redefine>
	Protected Overrides Sub OnItemDrag(ByVal e As System.Windows.Forms.ItemDragEventArgs)
		MyBase.OnItemDrag(e)
		' DoDragDrop blocks until the drop ends. The payload is m_strName as text.
		DoDragDrop(m_strName, DragDropEffects.Move)
	End Sub

	''' <summary>
	''' Raises the DragLeave event.
	''' </summary>
	''' <param name="e">An EventArgs that contains the event data.</param>
	''' <redefine>Added for completeness</redefine>
	Protected Overrides Sub OnDragLeave(ByVal e As EventArgs)
		MyBase.OnDragLeave(e)
	End Sub
End Class
