Partial Public NotInheritable Class FileDownloader

    Public Enum DownloadState
        Idle
        Connecting
        Connected
        Downloading
        Completed
        Failed
        Cancelled
    End Enum

    ''' <summary>
    ''' Handles clauses join through the same handler list that SetState invokes.
    ''' </summary>
    Public Custom Event StateChange As StateChangeHandler
        AddHandler(ByVal value As StateChangeHandler)
            AddStateChangeHandler(value)
        End AddHandler
        RemoveHandler(ByVal value As StateChangeHandler)
            RemoveStateChangeHandler(value)
        End RemoveHandler
        RaiseEvent(ByRef sender As FileDownloader, ByVal oldState As DownloadState, ByVal newState As DownloadState)
            If _stateChanged IsNot Nothing Then _stateChanged.Invoke(sender, oldState, newState)
        End RaiseEvent
    End Event

End Class
