' Provides shared WinForms helpers: recursive button styling and hover coloring across a control
' tree, loading an XML file into a DataSet, showing the EULA dialog, and keeping two parallel
' stacks of ListViewItem copies. PushItemCopy adds items one at a time. RebuildStacks then records
' how many items the latest step pushed and caps the number of recorded steps.
Imports System.Xml

Module ControlHelpers

    ''' <summary>
    ''' Recurses before the type test, so buttons nested in panels or group boxes at any depth are
    ''' updated too.
    ''' </summary>
    Public Sub SetVisualStyleRecursive(ByVal parent As Control, ByVal useVisualStyle As Boolean)
        Dim child As Control
        For Each child In parent.Controls
            SetVisualStyleRecursive(child, useVisualStyle)
            If TypeOf child Is Button Then
                CType(child, Button).UseVisualStyleBackColor = useVisualStyle
            End If
        Next
    End Sub

    ''' <summary>
    ''' Passing False removes the same two handlers, so calling it again on the same parent undoes
    ''' an earlier hook.
    ''' </summary>
    Public Sub HookHoverEffects(ByVal parent As Control, ByVal hook As Boolean)
        Dim child As Control
        For Each child In parent.Controls
            HookHoverEffects(child, hook)
            If (TypeOf child Is Button) Then
                If hook = True Then
                    AddHandler child.MouseEnter, AddressOf OnButtonMouseEnter
                    AddHandler child.MouseLeave, AddressOf OnButtonMouseLeave
                Else
                    RemoveHandler child.MouseEnter, AddressOf OnButtonMouseEnter
                    RemoveHandler child.MouseLeave, AddressOf OnButtonMouseLeave
                End If

            End If
        Next

    End Sub


    ''' <summary>
    ''' Hovered buttons get black text on the AppState foreground color; OnButtonMouseLeave restores
    ''' the system ControlText and Control colors.
    ''' </summary>
    Public Sub OnButtonMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Control

        target = DirectCast(sender, Control)
        target.ForeColor = Color.Black
        target.BackColor = AppState._foregroundColor
        target = Nothing
    End Sub

    Public Sub OnButtonMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Control

        target = DirectCast(sender, Control)
        target.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        target.BackColor = Color.FromKnownColor(KnownColor.Control)
        target = Nothing
    End Sub

    ''' <summary>
    ''' Returns Nothing when Dir finds no file at path; any read failure is rethrown as a new
    ''' exception whose message is a resolved string followed by the path.
    ''' </summary>
    Public Function LoadDataSet(ByVal path As String) As DataSet
        'Function para devolver un documento cnxml

        If Len(Dir(path, vbNormal)) > 0 Then
            Dim data As New DataSet

            Try
                Dim settings As New XmlReaderSettings
                ' With DTDs prohibited and no resolver, the file cannot pull in external entities.
                settings.DtdProcessing = DtdProcessing.Prohibit
                settings.XmlResolver = Nothing
                Using reader As XmlReader = XmlReader.Create(path, settings)
                    data.ReadXml(reader, XmlReadMode.Auto)
                End Using
                Return data

            Catch ex As Exception
                Throw New Exception(StringResolver.ResolveString(-1449005952) & path)
            Finally
                data = Nothing
            End Try

        End If

        Return Nothing

    End Function

    Public Sub ShowEula(ByVal showCloseButton As Boolean)
        Dim eulaForm As New iPodTagExpress.frmAppMsgEULA
        If showCloseButton = True Then eulaForm.booShowCloseButton = True
        eulaForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The clone keeps the original list position in Tag so it can later be reinserted at that
    ''' index.
    ''' </summary>
    Public Sub PushItemCopy(ByRef items As Stack, ByVal item As ListViewItem)
        Dim copy As New ListViewItem
        copy = CType(item.Clone, ListViewItem)
        copy.Tag = item.Index
        items.Push(copy)

    End Sub

    ''' <summary>
    ''' Example: maxLevels 3, counts bottom to top 2,1,4 over 7 items; the oldest group of 2 items
    ''' is dropped, counts become 1,4, then newCount is pushed.
    ''' </summary>
    Public Sub RebuildStacks(ByRef items As Stack, ByRef counts As Stack(Of Integer), ByVal maxLevels As Integer, ByVal newCount As Integer)
        Dim countCopy As Stack
        Dim itemCopy As Stack
        Dim oldestCount As Integer
        Dim i As Integer

        If counts.Count = maxLevels Then
            ' A Stack built from ToArray is reversed, so the oldest count and oldest items sit on
            ' top of the copies.
            countCopy = New Stack(counts.ToArray)
            itemCopy = New Stack(items.ToArray)

            oldestCount = CInt(countCopy.Pop)
            counts.Clear()
            items.Clear()

            For i = 1 To oldestCount
                itemCopy.Pop()
            Next

            ' Popping the copy pushes the remaining items back oldest first, restoring newest on
            ' top.
            For i = 1 To itemCopy.Count
                items.Push(itemCopy.Pop)
            Next

            For i = 1 To maxLevels - 1
                counts.Push(CInt(countCopy.Pop))
            Next
        End If
        counts.Push(newCount)

    End Sub

End Module
