Namespace Global.AppInfo

    ''' <summary>
    ''' Product facts shown in the About, update and registration screens. The addresses come from the
    ''' application settings; the aj* fields are filled by frmMainForm.LoadProductInfo.
    ''' </summary>
    Public NotInheritable Class AppInfo
        Public Shared ReleaseTitle As String = "iPodTagExpress"
        Public Shared Version2 As String = "iPodTagExpressBeta"
        Public Shared StableVersionFile As String = "iPodTagExpress"
        Public Shared ReleaseRevision As String = Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        Public Shared PRODUCT_VERSION As String = ReleaseRevision
        Public Shared PRODUCT_FULL_VERSION As String = Reflection.Assembly.GetExecutingAssembly().FullName
        ' The update check reads this as MM/DD/YYYY.
        Public Shared ReleaseDate As String = IO.File.GetLastWriteTime(Reflection.Assembly.GetExecutingAssembly().Location).ToString("MM/dd/yyyy")
        Public Shared BetaUpdateUrl As String = iPodTagExpress.My.MySettings.Default.UpdateUrl
        Public Shared StableUpdateUrl As String = iPodTagExpress.My.MySettings.Default.UpdateUrl
        Public Shared NoHostMessage As String = "The update server could not be found."
        Public Shared WebsiteUrl As String = iPodTagExpress.My.MySettings.Default.WebsiteUrl
        Public Shared PRODUCT_SUPPORT_EMAIL_ADDRESS As String = iPodTagExpress.My.MySettings.Default.SupportEmailAddress
        Public Shared ajg, ajh, aji, ajj, ajl, ajm, ajn, ajo, ajp, ajq, ajr, ajs, ajt, aju As String
    End Class

    ''' <summary>
    ''' The licence read from the trial key file by frmMainForm.LoadLicenseFile.
    ''' </summary>
    Public NotInheritable Class LicenseInfo
        Public Shared Name, Company, Serial, Product As String
        Public Shared InstallDate, LastChecked As Date
        Public Shared IsExpired As Boolean
    End Class

End Namespace
