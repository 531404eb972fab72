Namespace Utilities

    ''' <summary>
    ''' Messages shown by the override dialogs.
    ''' </summary>
    Friend NotInheritable Class sMsg
        Friend NotInheritable Class cr
            Public Const NoActionEntered As String = "No value was entered; the previous value is kept."
        End Class
    End Class

End Namespace
