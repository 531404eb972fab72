' Runs a registration dialog that checks the typed name, email and key number against a record
' fetched from a remote server, then stores encrypted registration data locally. On Register, the
' key number is added to a request address built from AppGlobals._selectedItems entries, and
' credentials from entries 4 and 5 are used. The response is saved to Encryption.dat in the temp
' folder, read back and decrypted with a key derived from AppGlobals._artistFilter and
' _titleFilter, then split on "|". When every check passes, one encrypted copy is written to a
' file in the app-data folder, another goes into a per-user registry value, and the form closes.
' The button-styling helpers and the text-box focus colours are separate from this flow.
Imports System.IO
Imports System.IO.Path
Imports System.Text
Imports System.Net
Imports System.Threading
Imports Microsoft.Win32
Imports System.Security.Cryptography
Public Class frmAppRegister
    Dim rsa As New System.Security.Cryptography.RSACryptoServiceProvider
    Dim rsaKeyInfo As System.Security.Cryptography.RSAParameters = _
        rsa.ExportParameters(False)
    Dim byteConverter As New System.Text.ASCIIEncoding()
    Public WithEvents Config As FileDownloader
    Dim backgroundThread As Thread
    Dim sLoc As String
    Dim formEmailInfo As Form
    ''' <summary>
    ''' Set to True when the server cannot be reached or answers 407, which marks the registration
    ''' as not completed.
    ''' </summary>
    Dim booLoginNotCommited As Boolean
    Dim sGatekeeperPHP As String
    Dim iFirstOpenContent As Long
    Public booDropOut As Boolean
    Dim ffc As Form
    Dim fName As String
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The caption set here is the same one that btnRegister_Click restores on each exit path after
    ''' showing "Connecting...", and focus starts on the first-name box.
    ''' </summary>
    Private Sub frmDataCollection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Register " & AppGlobals._albumFilter
        Me.ActiveControl = txtFirstName
    End Sub
    ''' <summary>
    ''' Walks the control tree depth-first, so buttons nested inside panels or group boxes are
    ''' reached as well as top-level ones.
    ''' </summary>
    Private Sub SetButtonVisualStyle(ByVal control As Control, ByVal W7 As Boolean)
        For Each tstbtn As Control In control.Controls
            SetButtonVisualStyle(tstbtn, W7)
            If TypeOf tstbtn Is Button Then
                CType(tstbtn, Button).UseVisualStyleBackColor = W7
            End If
        Next
    End Sub
    ''' <summary>
    ''' Uses the same recursive walk to attach or detach the hover handlers. AddHandler does not
    ''' check for duplicates, so each True call adds another copy and each False call removes one
    ''' copy.
    ''' </summary>
    Private Sub SetButtonHover(ByVal control As Control, ByVal W7 As Boolean)
        For Each tstbtn As Control In control.Controls
            SetButtonHover(tstbtn, W7)
            If TypeOf tstbtn Is Button Then
                If W7 Then
                    AddHandler tstbtn.MouseEnter, AddressOf Button_MouseEnter
                    AddHandler tstbtn.MouseLeave, AddressOf Button_MouseLeave
                Else
                    RemoveHandler tstbtn.MouseEnter, AddressOf Button_MouseEnter
                    RemoveHandler tstbtn.MouseLeave, AddressOf Button_MouseLeave
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' On hover the button gets AppGlobals._foregroundColor as its background with black text.
    ''' </summary>
    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            .BackColor = AppGlobals._foregroundColor
        End With
    End Sub
    ''' <summary>
    ''' Restores the system Control colours, not whatever colours the button had before the pointer
    ''' entered.
    ''' </summary>
    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With
    End Sub
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click

        ' Or (not OrElse) evaluates all four Len calls. Len returns 0 for an empty Text, so any
        ' blank field stops the method before any network work starts.
        If Len(txtFirstName.Text) = 0 Or _
            Len(txtLastName.Text) = 0 Or _
            Len(txtEmailAddress.Text) = 0 Or _
            Len(txtKeyNumber.Text) = 0 Then
            MsgBox("You must complete all fields.")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.Text() = "Connecting..."
        ' DoEvents lets the wait cursor and the "Connecting..." caption paint before the blocking
        ' request calls below.
        Application.DoEvents()

        ' The same credentials serve both the first keyed request and the key downloads; the retry
        ' probe below sends none.
        Dim myCredential As New NetworkCredential(CStr(AppGlobals._selectedItems(4)), CStr(AppGlobals._selectedItems(5)))
        Dim sGetKeys As String = String.Empty
        Try
            ' Deletes any Encryption.dat left from an earlier attempt so the read further down
            ' cannot pick up stale data. Kill throws when the file is absent, which the empty
            ' Catch absorbs.
            Kill(AppGlobals._tempFolder & "\Encryption.dat")
        Catch ex As Exception
        End Try

        'validate email
        Dim bValidEmail As Boolean
        Dim iTries As Integer
        Dim webResp As WebResponse
        Dim sGatekeeperURL As String
        Dim sRetryURL As String
        '***Is this a resend Activation key request
        If Len(Trim(txtKeyNumber.Text)) > 0 Then
            ' The address joins fixed character codes, AppGlobals._selectedItems(2), another code,
            ' _selectedItems(3) and the trimmed key number, with the key appended as typed and not
            ' encoded.
            sGatekeeperURL = Chr(104) & Chr(116) & Chr(116) & Chr(112) & Chr(115) & Chr(58) & Chr(47) & Chr(47) & AppGlobals._selectedItems(2) & Chr(47) & AppGlobals._selectedItems(3) & Trim(txtKeyNumber.Text)
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim iConnection As WebRequest = WebRequest.Create(sGatekeeperURL)
                ' Timeout is in milliseconds, so each attempt can block the UI thread for up to 10
                ' seconds.
                iConnection.Timeout = 10000
                iConnection.PreAuthenticate = True
                iConnection.Credentials = myCredential
                Try
                    webResp = iConnection.GetResponse()
                    bValidEmail = True
                Catch ex As Exception
                    Dim alertForm As Form
                    alertForm = Nothing
                    ' When the first request fails, this loop probes a shorter address (without
                    ' item 3 and the key) up to 10 times, so bValidEmail really means the server
                    ' answered. In the worst case that is 1 + 10 attempts of about 10 seconds
                    ' each, roughly 110 seconds, with DoEvents between attempts.
                    While iTries < 10 And bValidEmail = False
                        iTries = iTries + 1
                        Application.DoEvents()
                        Try
                            sRetryURL = Chr(104) & Chr(116) & Chr(116) & Chr(112) & Chr(115) & Chr(58) & Chr(47) & Chr(47) & AppGlobals._selectedItems(2) & Chr(47)
                            Dim iConnection2 As WebRequest = WebRequest.Create(sRetryURL)
                            iConnection2.Timeout = 10000
                            webResp = iConnection2.GetResponse()
                            bValidEmail = True
                        Catch ve As Exception
                            Application.DoEvents()
                        End Try
                    End While
                End Try
                iConnection.Abort()
                ' When neither the keyed request nor any probe succeeded, the form stays open,
                ' booLoginNotCommited is set and no file is read.
                If bValidEmail = False Then
                    MsgBox("Connection failure to " & AppGlobals._albumFilter & ". We'll remind you the next time you attempt to use the software.")
                    booLoginNotCommited = True
                    Me.Cursor = Cursors.Arrow
                    Me.Text() = "Register " & AppGlobals._albumFilter
                    Application.DoEvents()
                    Exit Sub
                End If
                '************************************************Get Keys from Wesite****************************************************
                Dim iClient As New System.Net.WebClient
                Dim iKeyError As Integer
                ' Makes up to 10 download attempts, with iKeyError counting 0 through 9. A
                ' successful pass keeps the keyed response as Encryption.dat, and a second request
                ' with an extra query suffix is saved to a temp path built from character codes
                ' and deleted straight away.
                While iKeyError < 10
                    Try
                        iClient.Credentials = myCredential
                        iClient.DownloadFile(sGatekeeperURL, AppGlobals._tempFolder & "\Encryption.dat")
                        iClient.DownloadFile(sGatekeeperURL & "&x=" & Chr(120), AppGlobals._tempFolder & "\*" & Chr(101) & Chr(103) & Chr(114) & Chr(101) & Chr(64) & Chr(120))
                        Try
                            Kill(AppGlobals._tempFolder & "\*" & Chr(101) & Chr(103) & Chr(114) & Chr(101) & Chr(64) & Chr(120))
                        Catch
                        End Try
                        Exit While
                    Catch ex As Exception
                        ' Matches on the exact exception message text, so only this wording of a
                        ' 404 ends the attempt with the not-found messages; any other error falls
                        ' through to the next attempt.
                        If ex.Message.ToString = "The remote server returned an error: (404) Not Found." Then
                            Me.Cursor = Cursors.Arrow
                            MsgBox("Email address could not be found.")
                            MsgBox("Connection failure to " & AppGlobals._albumFilter & ". Hit the " & Chr(92) & "Help" & Chr(92) & "Contact Support Tab to send us a support request that includes a copy of the error log. We'll take a look at it and provide instructions to help you resolve your issue as quickly as possible. " & AppGlobals._albumFilter)
                            Me.Cursor = Cursors.Arrow
                            Me.Text() = "Register " & AppGlobals._albumFilter
                            Application.DoEvents()
                            Exit Sub
                        End If
                    End Try
                    iKeyError = iKeyError + 1
                End While
                If iKeyError > 10 Then
                    Me.Cursor = Cursors.Arrow
                    Me.Text() = "Register " & AppGlobals._albumFilter
                    MsgBox("Unable to connect to server for unknown reason.")
                    Exit Sub
                End If

            Catch ex As Exception
                ' In the outer handler, 404 and cancelled-request messages exit silently, 407
                ' exits and sets booLoginNotCommited like an unreachable server, and anything else
                ' shows the raw message. Every branch ends the method.
                If ex.Message.ToString = "The remote server returned an error: (404) Not Found." Or ex.Message.ToString = "The request was aborted: The request was canceled." Then
                Else
                    If ex.Message.ToString = "The remote server returned an error: (407) Proxy Authentication Required." Then
                        Me.Cursor = Cursors.Arrow
                        Me.Text() = "Register " & AppGlobals._albumFilter
                        MsgBox("Connection failure to " & AppGlobals._albumFilter & ". We'll remind you again the next time you start your software.")
                        booLoginNotCommited = True
                        Exit Sub
                    Else
                        Me.Cursor = Cursors.Arrow
                        Me.Text() = "Register " & AppGlobals._albumFilter
                        MsgBox(ex.Message.ToString)
                    End If
                End If
                Exit Sub
            End Try
        End If
        Dim sEmail As String = String.Empty
        Dim IntFile As Integer = 1
        ' Legacy VB file I/O on fixed file number 1. Input reads a single delimited field, so only
        ' the first value in the downloaded file is decrypted.
        FileOpen(IntFile, AppGlobals._tempFolder & "\Encryption.dat", OpenMode.Input)
        Input(IntFile, sEmail)
        FileClose(IntFile)
        Dim sReturn As String
        ' The key is AppGlobals._artistFilter, then the part of _titleFilter before its first
        ' comma, then one fixed character; a _titleFilter of "Abc,Def" contributes "Abc".
        ' _titleFilter must contain a comma, because otherwise IndexOf returns -1 and Strings.Left
        ' throws.
        sReturn = Crypto.Decrypt(sEmail, AppGlobals._artistFilter & Strings.Left(AppGlobals._titleFilter, AppGlobals._titleFilter.IndexOf(Chr(44))) & Chr(33))
        ' An empty decryption result is treated as a failed login. After the message the file is
        ' removed, and End terminates the whole application, not just this form.
        If Len(sReturn) = 0 Then
            MsgBox("Unable to login." & AppGlobals._albumFilter & Chr(44))
            Try
                Kill(AppGlobals._tempFolder & "\Encryption.dat")
            Catch ex As Exception
            End Try
            End

        End If
        Try
            Kill(AppGlobals._tempFolder & "\Encryption.dat")
        Catch ex As Exception
        End Try
        ' Fields by position are 0 first name, 1 last name, 2 email, 3 a value checked against
        ' _titleFilter, and 4 a value stored later. With fewer than five fields, the indexing
        ' below throws. Example: "F|L|e@x|Abc,1|K" gives split(3) = "Abc,1", whose prefix "Abc"
        ' must match.
        Dim split As String() = sReturn.Split("|"c)
        ' Compares the text before the first comma in field 3 with the same prefix of
        ' _titleFilter, so field 3 also needs a comma. On a mismatch the form stays open for
        ' another try.
        If Not Strings.Left(split(3), split(3).IndexOf(Chr(44))) = Strings.Left(AppGlobals._titleFilter, AppGlobals._titleFilter.IndexOf(Chr(44))) Then
            Me.Cursor = Cursors.Arrow
            Try
                Kill(AppGlobals._tempFolder & "\GetKeys.dat")
            Catch ex As Exception
            End Try
            Me.Cursor = Cursors.Arrow
            Me.Text() = "Register " & AppGlobals._albumFilter
            MsgBox("Unable to complete registration. Check your key number. " & AppGlobals._albumFilter & " prompts to resend it when you start the program if you delete the keynumber text in the next screen, " & AppGlobals._albumFilter & " will ask you to try again (you can always repeat the process). We're sorry about this, but it helps us keep unwanted visitors from using the software.")
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        Dim allGood As Boolean
        ' LCase makes the comparison case-insensitive, but nothing is trimmed, so extra spaces
        ' typed around a value make the match fail.
        If LCase(txtFirstName.Text) = LCase(split(0)) And _
            LCase(txtLastName.Text) = LCase(split(1)) And _
            LCase(txtEmailAddress.Text) = LCase(split(2)) Then
            allGood = True
        Else
            Me.Cursor = Cursors.Arrow
            Try
                Kill(AppGlobals._tempFolder & "\GetKeys.dat")
            Catch ex As Exception
            End Try
            Me.Text() = "Register " & AppGlobals._albumFilter
            MsgBox("Your registration information could not be verified. Careful not to transpose firstname, lastname and email address. We're sorry, but it helps us keep out unwanted users of the software.")
            allGood = False
        End If
        If allGood Then


            ' The file record uses the typed names and email (equal to the server's values apart
            ' from case), server field 4 and the machine name. It is encrypted with _artistFilter
            ' alone, a shorter key than the one used for the registry copy.
            Dim iWrite As String = txtFirstName.Text & "|" & txtLastName.Text & "|" & txtEmailAddress.Text & "|" & split(4) & "|" & Environment.MachineName
            Dim idEncrypt As String = Crypto.Encrypt(iWrite, AppGlobals._artistFilter)
            Dim iFileOut As Integer
            iFileOut = 1
            ' OpenMode.Output creates or overwrites the file, whose name is built from character
            ' codes, and Print writes the encrypted string followed by a line break.
            FileOpen(iFileOut, AppGlobals._appDataFolder & "\" & Chr(100) & Chr(97) & Chr(116) & Chr(46) & Chr(100), OpenMode.Output)
            Print(iFileOut, idEncrypt)
            FileClose(iFileOut)

            'Write info to registry
            iWrite = split(0) & "|" & split(1) & "|" & split(2) & "|" & split(3) & "|" & Environment.MachineName
            idEncrypt = Crypto.Encrypt(iWrite, AppGlobals._artistFilter & Strings.Left(AppGlobals._titleFilter, AppGlobals._titleFilter.IndexOf(Chr(44))) & Chr(33))
            Dim myReg As RegistryKey
            ' Opens an existing key under HKEY_CURRENT_USER with write access. OpenSubKey returns
            ' Nothing when the path does not exist, and in that case the CreateSubKey call on the
            ' next line throws.
            myReg = Registry.CurrentUser.OpenSubKey(Chr(83) & Chr(111) & Chr(102) & Chr(116) & Chr(119) & Chr(97) & Chr(114) & Chr(101) & Chr(92) & Chr(91) & Chr(78) & Chr(97) & Chr(109) & Chr(101) & Chr(48) & Chr(93) & Chr(92) & Chr(91) & Chr(99) & Chr(111) & Chr(109) & Chr(112) & Chr(97) & Chr(110) & Chr(121) & Chr(48) & Chr(93) & Chr(92) & Chr(91) & Chr(112) & Chr(114) & Chr(111) & Chr(100) & Chr(117) & Chr(99) & Chr(116) & Chr(48) & Chr(93), True)
            Dim myKey As RegistryKey
            ' CreateSubKey opens the key or creates it, and SetValue replaces any earlier value,
            ' so registering again overwrites the stored record.
            myKey = myReg.CreateSubKey(Chr(91) & Chr(82) & Chr(101) & Chr(103) & Chr(105) & Chr(115) & Chr(116) & Chr(114) & Chr(97) & Chr(116) & Chr(105) & Chr(111) & Chr(110) & Chr(93))
            myKey.SetValue(Chr(91) & Chr(82) & Chr(101) & Chr(103) & Chr(105) & Chr(115) & Chr(116) & Chr(114) & Chr(97) & Chr(116) & Chr(105) & Chr(111) & Chr(110) & Chr(48) & Chr(93), idEncrypt)
            Me.Cursor = Cursors.Arrow

            ' Switches these global flags before closing, so whatever runs after the dialog sees
            ' them already set.
            AppGlobals._showTips = False
            Application.DoEvents()
            AppGlobals._isSyncing = True
            Me.Text() = "Register " & AppGlobals._albumFilter

            Me.Cursor = Cursors.Arrow
            Me.Close()
            Application.DoEvents()
        Else
            Me.Cursor = Cursors.Arrow
            Me.Text() = "Register " & AppGlobals._albumFilter
            Exit Sub
        End If

        Me.Text() = "Register " & AppGlobals._albumFilter
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Function EncryptTextToMemory(ByVal Data As String, _
        ByVal Key As String) As Byte()
        ' Import the RSA Key information. This only needs
        ' to include the public key information.
        rsa.FromXmlString(Key)

        ' Convert the data to a byte array
        Dim byteData() As Byte = byteConverter.GetBytes(Data)

        ' Encrypt the data without OAEP padding
        Dim encryptedData() As Byte = rsa.Encrypt(byteData, False)

        Return encryptedData

    End Function
    Private Function DecryptTextFromMemory(ByVal Data() As Byte, _
                   ByVal Key As String) As String

        ' Import the RSA Key information. This needs
        ' to include the private key information.
        rsa.FromXmlString(Key)

        ' Decrypt the passed byte array and specify no OAEP padding.  
        'This function returns the decrypted data as a byte array.
        Dim bytePlainText() As Byte = rsa.Decrypt(Data, False)

        ' Format the decrypted bytes as a string.
        Return byteConverter.GetString(bytePlainText)

    End Function
    ''' <summary>
    ''' Only closes the form. booLoginNotCommited and the global flags are left as they are.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        MsgBox("Closing registration screen. We'll remind you to register the next time you open the software.")
        Me.Close()
    End Sub
    ''' <summary>
    ''' sender is typed Object, so BackColor is resolved by late binding. Entering any of the four
    ''' boxes turns it white, and leaving it turns it LightSteelBlue.
    ''' </summary>
    Private Sub txtRegistration_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyNumber.Enter, txtEmailAddress.Enter, txtLastName.Enter, txtFirstName.Enter
        sender.BackColor = Color.White
    End Sub
    Private Sub txtRegistration_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyNumber.Leave, txtEmailAddress.Leave, txtLastName.Leave, txtFirstName.Leave
        sender.BackColor = Color.LightSteelBlue
    End Sub
End Class
