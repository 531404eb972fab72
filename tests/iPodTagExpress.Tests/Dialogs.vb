Imports System.Windows.Forms

''' <summary>
''' Answers the dialogs that the program opens while a test runs: each open window other than the
''' main window (and the progress window, which the program closes itself) is handed to the next queued answer (or closed when none is queued). Message boxes
''' are recorded with their text.
''' </summary>
Public NotInheritable Class Dialogs
    Private Shared ReadOnly _answers As New Queue(Of Action(Of Form))
    Private Shared ReadOnly _timer As New Timer With {.Interval = 100}
    Private Shared ReadOnly _answered As New HashSet(Of Form)
    Public Shared ReadOnly Messages As New List(Of String)

    Public Shared Sub Reset()
        _answers.Clear()
        Messages.Clear()
    End Sub

    Public Shared Sub Watch()
        AddHandler _timer.Tick, AddressOf Answer
        _timer.Start()
    End Sub

    ''' <summary>
    ''' The next dialog is handed to answer.
    ''' </summary>
    Public Shared Sub Expect(ByVal answer As Action(Of Form))
        _answers.Enqueue(answer)
    End Sub

    ''' <summary>
    ''' The next message box is answered with the button whose caption is given.
    ''' </summary>
    Public Shared Sub ExpectMessage(ByVal button As String)
        Expect(Sub(box) Click(box, button))
    End Sub

    Public Shared Sub Click(ByVal dialog As Control, ByVal caption As String)
        For Each child As Control In dialog.Controls
            If TypeOf child Is Button AndAlso child.Text.Replace("&", String.Empty) = caption AndAlso child.Visible Then
                CType(child, Button).PerformClick()
                Exit Sub
            End If
            Click(child, caption)
        Next
    End Sub

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        ' Mono's file dialogs show the same window each time, so a hidden one is answered anew.
        _answered.RemoveWhere(Function(form) Not form.Visible)
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open Is iPodTagExpress.My.MyProject.Forms.frmMainForm OrElse TypeOf open Is iPodTagExpress._frmProgress OrElse Not open.Visible Then Continue For
            ' A dialog that its answer left open is closed on the next tick.
            If Not _answered.Add(open) Then
                open.Close()
                Continue For
            End If
            Dim text As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(open)))
            If _answers.Count > 0 Then
                _answers.Dequeue().Invoke(open)
            Else
                open.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicks a button of a dialog from inside that dialog's answer, while the answering timer is
    ''' busy: each window the click opens is handed to the next of the given answers (or closed),
    ''' message texts are recorded, and a window its answer left open is closed on the next tick.
    ''' </summary>
    Public Shared Sub ClickWithin(ByVal button As Button, ByVal ParamArray answers As Action(Of Form)())
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim answered As New List(Of Form)
        Using nested As New Timer With {.Interval = 100}
            AddHandler nested.Tick, Sub()
                                        For Each open As Form In Application.OpenForms.Cast(Of Form).Where(Function(form) form.Visible AndAlso Not before.Contains(form)).ToList()
                                            If answered.Contains(open) Then
                                                open.Close()
                                                Continue For
                                            End If
                                            answered.Add(open)
                                            Dim text As Reflection.FieldInfo = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                            If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(open)))
                                            If pending.Count > 0 Then pending.Dequeue().Invoke(open) Else open.Close()
                                        Next
                                    End Sub
            nested.Start()
            button.PerformClick()
        End Using
    End Sub

End Class
