Imports System.Windows.Forms
Imports iPodTagExpress

''' <summary>
''' The program's own screens and settings behind the licence check: the settings saved on closing
''' and the product advert, About with the licence agreement, registration, the error dialog, the
''' developer menu and the revision history.
''' </summary>
Public Class ProgramScreensTests
    Inherits MainWindowTest

    <Fact>
    Public Sub SettingsSavedOnClosingComeBackAtTheNextStartAndTheAdvertShowsOnce()
        Dim form As frmMainForm = MainWindow.Form()
        Dim filterAsYouType As Boolean = form.GetMenuItem20().Checked
        form.GetMenuItem20().PerformClick()
        form.Width = 1000
        form.GetColumn14().Width = 123
        UpdateFlags.ForceDownload = True
        Dim advert As Form = Nothing
        Dialogs.Expect(Sub(dialog)
                           advert = dialog
                           Dialogs.Click(dialog, "Continue")
                       End Sub)
        ' The window stays open for the other tests: its own closing handler runs, this one cancels.
        Dim keepOpen As FormClosingEventHandler = Sub(sender, e) e.Cancel = True
        AddHandler form.FormClosing, keepOpen
        form.Close()
        RemoveHandler form.FormClosing, keepOpen
        AppState._undoStack = New Collections.Stack
        form.GetMenuItem20().PerformClick()
        form.Width = 900
        form.GetColumn14().Width = 80
        MainWindow.ReadSettingsBack()
        Dim restored As Boolean() = {form.GetMenuItem20().Checked, form.Width = 1000, form.GetColumn14().Width = 123}
        form.GetMenuItem20().PerformClick()
        form._filterArtistAllButton.PerformClick()

        Assert.IsType(Of frmProductAdvert)(advert)
        Assert.Equal({Not filterAsYouType, True, True}, restored)
        Assert.False(New IniFile(AppState._configFile & "-1449027083").ReadBool("-1449024714", "-1449024767", True))
    End Sub

    <Fact>
    Public Sub AboutShowsTheTrialAndOpensTheLicenceAgreement()
        Dim form As frmMainForm = MainWindow.Form()
        Dim licensedTo As String = Nothing
        Dialogs.Messages.Clear()
        Dialogs.Expect(Sub(about)
                           licensedTo = CType(about, frmAbout).lblLicensedTo.Text
                           Dialogs.ClickWithin(CType(about, frmAbout).btnHelpAboutEULA)
                           Dialogs.Click(about, "Close")
                       End Sub)
        form._aboutMenuItem.PerformClick()
        Assert.Equal("-1449052025", licensedTo)
        ' The agreement is looked for beside the running program, which is the test host here.
        Assert.Equal("Cannot load the license agreement file: " & Path.Combine(Application.StartupPath, "iPodTagExpress.EndUserLicenseAgreement.rtf"), Assert.Single(Dialogs.Messages))
    End Sub

    <Fact>
    Public Sub RegisteringChecksTheFieldsAndStaysInTrialWhenTheServerRefuses()
        Dim form As frmMainForm = MainWindow.Form()
        Dialogs.Messages.Clear()
        Dialogs.Expect(Sub(dialog)
                           Dim register As frmAppRegister = CType(dialog, frmAppRegister)
                           Dialogs.ClickWithin(register.btnRegister)
                           register.txtFirstName.Text = "Ann"
                           register.txtLastName.Text = "Lee"
                           register.txtEmailAddress.Text = "ann@example.org"
                           register.txtKeyNumber.Text = "12345"
                           Dialogs.ClickWithin(register.btnRegister)
                           Dialogs.ClickWithin(register.btnCancel)
                       End Sub)
        form._registerProductMenuItem.PerformClick()
        Assert.Equal("You must complete all fields.", Dialogs.Messages(0))
        Assert.StartsWith("Connection failure to iPod Tag Express.", Dialogs.Messages(1))
        Assert.StartsWith("Closing registration screen.", Dialogs.Messages(2))
        Assert.False(AppState._isSyncing)
        Assert.True(AppState._showTips)
    End Sub

    <Fact>
    Public Sub TheTestErrorItemRaisesAnErrorThatTheErrorDialogReports()
        Dim raised As Exception = Assert.ThrowsAny(Of ArithmeticException)(Sub() MainWindow.Form()._testErrorHandlerMenuItem.PerformClick())
        Dim reported As String = Nothing
        Dialogs.Expect(Sub(dialog)
                           reported = CType(dialog, ErrorDialog).ErrorBox.Text
                           Dialogs.Click(dialog, "Ignore")
                       End Sub)
        Application.OnThreadException(raised)
        Assert.Equal(raised.Message, reported)
    End Sub

    <Fact>
    Public Sub NewGuidGoesToTheClipboard()
        Dim form As frmMainForm = MainWindow.Form()
        Dialogs.Messages.Clear()
        Dialogs.ExpectMessage("OK")
        form._genAppGuidMenuItem.PerformClick()
        Dim guid As String = Clipboard.GetText()
        Assert.Matches("^[0-9A-F]{8}(-[0-9A-F]{4}){3}-[0-9A-F]{12}$", guid)
        Assert.Equal({"-1449015724" & guid & "-1449015719"}, Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub WhatsNewGoesOnTopOfTheRevisionHistory()
        MainWindow.Form()
        Dim folder As String = Path.Combine(AppState._appDataFolder, "System")
        Dim history As String = Path.Combine(folder, AppInfo.AppInfo.Version2 & "Revision_History.txt")
        Dim marker As String = Path.Combine(folder, AppInfo.AppInfo.Version2 & ".xml")
        File.WriteAllText(history, "Older notes" & vbCrLf)
        File.WriteAllText(marker, String.Empty)
        Dim changeLog As New frmChangeLog
        changeLog.txtRevisionText.Text = "New notes" & vbCrLf
        changeLog.booShowRevisionHistory = False
        Dialogs.Expect(Sub(dialog) CType(dialog, frmChangeLog).btnContinue.PerformClick())
        changeLog.ShowDialog()
        Assert.Equal({"New notes", "-------- REVISION EDIT --------", "Older notes"}, File.ReadAllLines(history))
        Assert.False(File.Exists(marker))
    End Sub

End Class
