''' <summary>
''' Fills an About dialog from AppInfo, AppState and resolved strings, and lets the user open the
''' EULA, the website or a mail message, or close the window. All label text is set once in the Load
''' handler, so changes made later to AppState or AppInfo do not reach a dialog that is already
''' open. The link handlers hand a target to the shell through Process.Start and do not wait for it.
''' </summary>
Public Class frmAbout
    Private strProductLicense As String
    Private lngProductLicenseKey As Long
    Public booDropOut As Boolean
    Private oParent As Form
    Private strHelpFileValue As String
#Region " Windows Form Designer generated code "
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' The title joins a resolved prefix, AppState._albumFilter, a separator and PRODUCT_VERSION;
    ''' the same separator string later sits between name and company and before the playlist name.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '//set the form title
        Me.Text = StringResolver.ResolveString(-1449051908) + AppState._albumFilter + StringResolver.ResolveString(-1449065619) + AppInfo.AppInfo.PRODUCT_VERSION

        '//check the license type
        If AppInfo.LicenseInfo.Name <> StringResolver.ResolveString(-1449051935) And _
            AppInfo.LicenseInfo.Company <> StringResolver.ResolveString(-1449051951) And _
            AppInfo.LicenseInfo.Serial <> StringResolver.ResolveString(-1449051968) And _
            AppInfo.LicenseInfo.Product <> StringResolver.ResolveString(-1449051969) Then
            ' This branch runs only when all four license fields differ from their comparison
            ' strings. If any single one matches, the fallback text below is used.
            Me.lblLicensedTo.Text = StringResolver.ResolveString(-1449051987) + AppInfo.LicenseInfo.Name + StringResolver.ResolveString(-1449065619) + AppInfo.LicenseInfo.Company
        Else
            Me.lblLicensedTo.Text = StringResolver.ResolveString(-1449052025)
        End If

        '//set the product name
        Me.lblProductName.Text = AppState._albumFilter

        '//set the version and build date
        Me.lblProductVersion.Text = StringResolver.ResolveString(-1449052039) + AppInfo.AppInfo.PRODUCT_FULL_VERSION
        Me.lblBuildDate.Text = StringResolver.ResolveString(-1449052056) + AppInfo.AppInfo.ReleaseDate

        '//set the licensed to details 
        If AppState._deviceName <> AppState._deviceModel Then
            ' The device name appears only when it differs from the model, so the same value is
            ' not shown twice. When they are equal, the shorter form below shows the model alone.
            Me.lblCopyRight.Text = StringResolver.ResolveString(-1449052089) + AppState._deviceName + StringResolver.ResolveString(-1449065502) + AppState._deviceModel + StringResolver.ResolveString(-1449065619) + AppState._playlistName
        Else
            Me.lblCopyRight.Text = StringResolver.ResolveString(-1449052089) + AppState._deviceModel + StringResolver.ResolveString(-1449065619) + AppState._playlistName
        End If

        '//apply the visual style
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' IIf gives back the opposite of _autoSave as an Object, so the recursive style is applied
        ' only when _autoSave is False.
        ControlHelpers.SetVisualStyleRecursive(Me, IIf(AppState._autoSave, False, True))
        ' Focus goes to the panel, so neither button starts out selected.
        Me.ActiveControl = Me.grdPnlAbout

    End Sub

    Private Sub btnHelpAboutEULA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpAboutEULA.Click
        ControlHelpers.ShowEula(True)
    End Sub

    Private Sub btnHelpAboutClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpAboutClose.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start(AppInfo.AppInfo.WebsiteUrl)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelSendEmailToSupport.LinkClicked
        Dim psiMailToStart As New ProcessStartInfo
        ' The address is joined to a resolved prefix to build the link.
        Dim strMailLink As String = StringResolver.ResolveString(-1449053217) + AppInfo.AppInfo.PRODUCT_SUPPORT_EMAIL_ADDRESS
        psiMailToStart.FileName = strMailLink
        ' With shell execute on, the link goes to whatever handler the system has registered for
        ' it rather than being run as a program file.
        psiMailToStart.UseShellExecute = True
        Dim p As Process = Process.Start(psiMailToStart)
    End Sub

    Private Sub LinkLabelVisitCompanyPage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelVisitCompanyPage.LinkClicked
        System.Diagnostics.Process.Start(AppInfo.AppInfo.WebsiteUrl)
    End Sub

    Private Sub grdPnlAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpAboutClose.Click

    End Sub

    Private Sub LinkLabelVisitHomePage_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelVisitHomePage.LinkClicked
        ' This opens the same WebsiteUrl as the company-page link.
        System.Diagnostics.Process.Start(AppInfo.AppInfo.WebsiteUrl)
    End Sub

End Class
