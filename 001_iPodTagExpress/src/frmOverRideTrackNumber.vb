' Lets the user enter a replacement track number in a small dialog. The caller presets
' strNewTrackNumverValue, and Load copies it into the text box. Save, by button or Enter key,
' writes the text back and sets booActionSave before closing. Cancel closes and leaves the flag
' False. The window position is loaded from and saved to two values on frmMainForm, so the dialog
' reopens where it last closed.
Imports System.ComponentModel
Imports iPodTagExpress.cli
Imports iPodTagExpress.var
Imports iPodTagExpress.Utilities

Public Class frmOverRideTrackNumber
	Public strNewTrackNumverValue As String = String.Empty
	''' <summary>
	''' Stays False unless Save succeeds, so after the dialog closes a caller can tell a save from a
	''' cancel.
	''' </summary>
	Public booActionSave As Boolean = False
#Region " form load "
	Private Sub frmOverRideTrackNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		subLoadFormLocation()

		txtNewTrackNumberValue.Text = strNewTrackNumverValue
		Me.ActiveControl = btnSave
		Me.ActiveControl = txtNewTrackNumberValue

		ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
		' The IIf is simply Not AppState._autoSave, so buttons use visual-style back colours only
		' when auto-save is off.
		ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))
	End Sub

	Private Sub subLoadFormLocation()
		Dim Top As Integer = CInt(My.Forms.frmMainForm.FilterSlotButton75.GetValue(Nothing))
		Dim Left As Integer = CInt(My.Forms.frmMainForm.FilterSlotButton76.GetValue(Nothing))

		' Both stored values being 0 is treated as no saved position, so the form is centred
		' instead.
		If Top = 0 AndAlso Left = 0 Then
			Me.StartPosition = FormStartPosition.CenterScreen
		Else
			Me.Top = Top
			Me.Left = Left
		End If
	End Sub

	''' <summary>
	''' Closing fires after both Save and Cancel, so the position is stored either way.
	''' </summary>
	Private Sub subSaveFormLocation(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		My.Forms.frmMainForm.FilterSlotButton75.SetValue(Me.Top, True)
		My.Forms.frmMainForm.FilterSlotButton76.SetValue(Me.Left, True)
	End Sub
#End Region

	Private Sub frmOverRideTrackNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
			btnSave_Click(New Object, New System.EventArgs)
			e.Handled = True
		End If
	End Sub

#Region " buttons "
	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		' Clearing a preset value is rejected. For example, a preset "7" and an empty box restores
		' "7". With no preset, an empty entry is saved.
		If strNewTrackNumverValue.Length > 0 And txtNewTrackNumberValue.Text.Length = 0 Then
			MsgBox(sMsg.cr.NoActionEntered, MsgBoxStyle.OkOnly)
			txtNewTrackNumberValue.Text = strNewTrackNumverValue
		Else
			strNewTrackNumverValue = txtNewTrackNumberValue.Text
			booActionSave = True
			Me.Close()
		End If
	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub
#End Region

#Region " theme "
	Private Sub subSetButtonVisualStyle(ByVal ctlParent As Control, ByVal booValue As Boolean)
		' Recurses first so that buttons inside nested containers are reached too.
		For Each ctl As Control In ctlParent.Controls
			subSetButtonVisualStyle(ctl, booValue)
			If TypeOf ctl Is Button Then
				CType(ctl, Button).UseVisualStyleBackColor = booValue
			End If
		Next
	End Sub

	Private Sub subHookButtonHover(ByVal ctlParent As Control, ByVal booValue As Boolean)
		For Each ctl As Control In ctlParent.Controls
			subHookButtonHover(ctl, booValue)
			If TypeOf ctl Is Button Then
				If booValue Then
					AddHandler ctl.MouseEnter, AddressOf Button_MouseEnter
					AddHandler ctl.MouseLeave, AddressOf Button_MouseLeave
				Else
					RemoveHandler ctl.MouseEnter, AddressOf Button_MouseEnter
					RemoveHandler ctl.MouseLeave, AddressOf Button_MouseLeave
				End If
			End If
		Next
	End Sub

	Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
		With CType(sender, Control)
			.ForeColor = Color.Black
			.BackColor = AppState._foregroundColor
		End With
	End Sub

	Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
		With CType(sender, Control)
			.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
			.BackColor = Color.FromKnownColor(KnownColor.Control)
		End With
	End Sub
#End Region
End Class
