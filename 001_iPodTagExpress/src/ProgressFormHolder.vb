''' <summary>
''' Holds the progress Form that is shared by the application.
''' </summary>
Public NotInheritable Class ProgressFormHolder

    ''' <summary>
    ''' Shared by the whole application; Nothing until SetProgressForm is called.
    ''' </summary>
    Private Shared m_fpDia As iPodTagExpress._frmProgress

    '''<summary>Returns the progress Form.</summary>
    Public Shared Function GetProgressForm() As iPodTagExpress._frmProgress
        Return m_fpDia
    End Function

    '''<summary>Sets the progress Form.</summary>
    ''' <param name="eFm">Progress Form</param>
    Public Shared Sub SetProgressForm(ByVal eFm As iPodTagExpress._frmProgress)
        m_fpDia = eFm
    End Sub

End Class
