' Gathers unrelated helpers for the application: Windows version tests, string and path slicing,
' time and file-size formatting, process launching, and ListView, ComboBox and genre helpers.
' Almost every literal comes from StringResolver.ResolveString, so one ID used in several methods
' yields the same text in each. For example, -1449020137 is both the default separator in
' FormatSecondsAsTime and the split set in ParseTimeToSeconds, so the two stay paired. The only
' state kept between calls is autoCompleteText, which AutoCompleteComboBox reads and rewrites on
' each call as the user types.
Imports System.IO

NotInheritable Friend Class SystemUtilities
    Private Structure IntTriple
        Dim First As Integer
        Dim Second As Integer
        Dim Third As Integer
    End Structure

    Private Structure HeaderRecord
        Dim Value1 As Integer
        Dim Value2 As Integer
        Dim Value3 As Integer
        Dim Value4 As Integer
        Dim Value5 As Short
    End Structure


    Private Declare Unicode Function lstrlenW Lib "kernel32" (ByVal p0 As Integer) As Integer

    Private Declare Unicode Function lstrcpyW Lib "kernel32" (ByVal p0 As String, ByVal p1 As Integer) As Integer

    ''' <summary>
    ''' Text seen on the previous AutoCompleteComboBox call. While it holds "597", the method is in
    ''' the middle of applying a completion, and both of its branches are skipped.
    ''' </summary>
    Dim autoCompleteText As String


    Private Enum DriveType
        Unknown = 0
        RemovableDisk = 2
        LocalDisk = 3
        NetworkDrive = 4
        CDROM = 5
        RamDisk = 6
    End Enum

    'returns an enumeration value of how the Local Drive
    'is seen by the OS
    Private Declare Auto Function GetDriveType Lib "kernel32.dll" Alias "GetDriveType" _
                (ByVal nDrive As String) As DriveType

    ''' <summary>
    ''' VB's / operator divides as Double, so 10 / 0 gives positive infinity rather than failing.
    ''' The exception comes from narrowing that infinity into the Integer result (an
    ''' OverflowException), not from a DivideByZeroException.
    ''' </summary>
    Public Sub TriggerDivideByZero()
        Dim zero As Integer = 0
        Dim ten As Integer = 10
        Dim result As Integer = 0
        result = ten / zero
    End Sub

    ''' <summary>
    ''' Accepts any major version above 5, or major 5 with minor at least 1. So 5.0 gives False,
    ''' while 5.1, 5.2 and 6.0 give True.
    ''' </summary>
    Public Function IsXpOrLater() As Boolean
        Dim result As Boolean = False
        If System.Environment.OSVersion.Version.Major > 5 Then
            result = True
        ElseIf System.Environment.OSVersion.Version.Major = 5 Then
            If System.Environment.OSVersion.Version.Minor >= 1 Then
                result = True
            End If
        End If
        Return result
    End Function

    Public Function IsWindows2000OrLater() As Boolean
        ' Only the major number is tested, so every 5.x and later version passes.
        If System.Environment.OSVersion.Version.Major >= 5 Then
            Return True
        End If
        Return False
    End Function

    Public Function IsVistaOrLater() As Boolean
        ' RunAsAdministrator repeats this same major >= 6 test inline to decide whether to use a
        ' shell verb.
        If System.Environment.OSVersion.Version.Major >= 6 Then
            Return True
        End If
        Return False
    End Function

    Friend Function GetWindowsName() As String
        ' Fallback name, kept when no platform or version case below matches. For example, an NT
        ' version with major 7 or higher, or 6 with minor 3 or higher, keeps this value.
        Dim name As String = StringResolver.ResolveString(-1449003213)
        Select Case System.Environment.OSVersion.Platform
            Case PlatformID.Win32S
                name = StringResolver.ResolveString(-1449003227)
            Case PlatformID.Win32Windows
                Select Case System.Environment.OSVersion.Version.Minor
                    Case 0
                        name = StringResolver.ResolveString(-1449003245)
                    Case 10
                        ' Within the 9x family, minor 10 is split into two names by comparing the
                        ' revision number's text with a resolved string.
                        If System.Environment.OSVersion.Version.Revision.ToString() = StringResolver.ResolveString(-1449003264) Then
                            name = StringResolver.ResolveString(-1449003788)
                        Else
                            name = StringResolver.ResolveString(-1449003820)
                        End If
                    Case 90
                        name = StringResolver.ResolveString(-1449003835)
                End Select
            Case PlatformID.Win32NT
                Select Case System.Environment.OSVersion.Version.Major
                    Case 3
                        name = StringResolver.ResolveString(-1449003854)
                    Case 4
                        name = StringResolver.ResolveString(-1449003860)

                    Case 5

                        Select Case System.Environment.OSVersion.Version.Minor
                            Case 0
                                name = StringResolver.ResolveString(-1449003879)
                            Case 1
                                name = StringResolver.ResolveString(-1449003916)

                            Case 2
                                name = StringResolver.ResolveString(-1449003931)

                        End Select
                    Case 6

                        Select Case System.Environment.OSVersion.Version.Minor
                            Case 0
                                name = StringResolver.ResolveString(-1449003952)
                            Case 1
                                name = StringResolver.ResolveString(-1449003956)
                            Case 2
                                name = StringResolver.ResolveString(-1449003973)

                        End Select
                End Select
            Case PlatformID.WinCE
                name = StringResolver.ResolveString(-1449003989)
            Case PlatformID.Unix
                name = StringResolver.ResolveString(-1449004008)
        End Select
        Return name
    End Function

    Public Function PointerToString(pointer As Integer) As String
        ' Sizes a buffer of null characters to the length lstrlenW reports for the wide string at
        ' the given address. lstrcpyW is then asked to copy the characters into that buffer.
        Dim text As String = New String(ControlChars.NullChar, lstrlenW(pointer))
        lstrcpyW(text, pointer)
        Return text
    End Function

    Public Function LeftPad(text As String, width As Integer) As String

        Dim result As String = String.Empty
        Dim index As Integer

        ' The pad count uses the trimmed length, but the untrimmed text is appended. With width 5
        ' and text "42", the resolved pad text is added 3 times before "42". When the text is
        ' already as wide as width or wider, the loop does not run and the text comes back
        ' unchanged.
        For index = 1 To (width - Len(Trim(text)))
            result = result & StringResolver.ResolveString(-1449019216)
        Next

        result = result & text
        Return result
    End Function

    Public Function RepeatString(text As String, count As Integer) As String

        Dim result As String = String.Empty
        Dim index As Integer

        ' A count of zero or less skips the loop and returns an empty string.
        For index = 1 To count
            result = result & text
        Next

        Return result
    End Function

    Public Function ReplaceCharacter(text As String) As String
        Dim result As String = String.Empty
        Dim index As Integer

        ' Walks the string one character at a time and swaps each match of one resolved character
        ' for another resolved string. SanitizeFileName drops that same character (-1449049938)
        ' entirely.
        For index = 1 To text.Length
            If Mid(text, index, 1) = StringResolver.ResolveString(-1449049938) Then
                result = result & StringResolver.ResolveString(-1449063339)
            Else
                result = result & Mid(text, index, 1)
            End If
        Next

        Return result


    End Function


    ''' <summary>
    ''' Scores how many characters of the shorter word can be paired, case-insensitively, with
    ''' distinct characters of the longer word. The score is a percentage of the longer word's
    ''' length. When lengths are equal, secondWord is treated as the shorter one.
    ''' </summary>
    Public Function GetMatchPercent(firstWord As String, secondWord As String, threshold As Integer) As Integer
        Dim shortWord As String = IIf(firstWord.Length < secondWord.Length, firstWord, secondWord)
        Dim bigword As String = IIf(firstWord.Length < secondWord.Length, secondWord, firstWord)
        Dim smalword As String = String.Empty
        ' Declared with upper bound bigword.Length, so positions 1 to Length can be used directly
        ' with Mid's 1-based indexes. A true entry marks a position of the longer word that is
        ' already paired.
        Dim tick(bigword.Length) As Boolean
        Dim i As Integer
        Dim percentage As Integer



        For id As Integer = 1 To shortWord.Length
            Dim strin As String = Mid(shortWord, id, 1)
            For id2 As Integer = 1 To bigword.Length
                Dim strin2 As String = Mid(bigword, id2, 1)
                If LCase(strin2) = LCase(strin) Then
                    ' An already-paired position is passed over and the scan moves on to later
                    ' positions. This lets repeated letters each find their own partner.
                    If Not tick(id2) Then
                        i = i + 1
                        smalword = smalword & strin

                        Try
                            ' The Double ratio is rounded into the Integer. For "cat" against
                            ' "cart", the three pairs give 25, 50, then 75.
                            percentage = (i / bigword.Length) * 100
                        Catch ex As Exception
                            MsgBox(StringResolver.ResolveString(-1449019718) & ex.Message)
                        End Try

                        ' Returns as soon as the threshold is reached. In the "cat"/"cart"
                        ' example, a threshold of 50 returns 50 after the second letter. Otherwise
                        ' the last score reached is returned, and empty words give 0.
                        If percentage >= threshold Then
                            Return percentage
                        End If

                        tick(id2) = True
                        ' Stops at the first free match, so each character of the shorter word
                        ' claims at most one position.
                        Exit For
                    End If
                End If

            Next
        Next

        Return percentage
    End Function

    Public Function FormatSecondsAsTime(seconds As Integer, separator As String) As String
        Dim result As String = String.Empty
        ' An empty separator falls back to the same resolved text that ParseTimeToSeconds splits
        ' on.
        If Len(separator) = 0 Then separator = StringResolver.ResolveString(-1449020137)
        Try
            ' Adds the seconds to the zero DateTime, so hours wrap at 24. For example, 3725
            ' seconds gives hour 1, minute 2, second 5, while 90000 seconds (25 hours) gives hour
            ' 1. A negative count makes AddSeconds throw, and the catch returns the resolved
            ' pattern text.
            Dim time As New DateTime
            time = time.AddSeconds(seconds)

            Dim hourText As String = Format(time.Hour, StringResolver.ResolveString(-1449004017))
            Dim minuteText As String = Format(time.Minute, StringResolver.ResolveString(-1449004017))
            Dim secondText As String = Format(time.Second, StringResolver.ResolveString(-1449004017))

            ' The hour part is written only when its formatted text differs from the pattern
            ' string itself. The minute branch below appends identical text either way, so the
            ' minutes and a separator are always present.
            If hourText <> StringResolver.ResolveString(-1449004017) Then
                result = hourText & separator
            End If

            If minuteText <> StringResolver.ResolveString(-1449004017) Then
                result = result & minuteText & separator
            Else
                result = result & StringResolver.ResolveString(-1449004017) & separator
            End If

            result = result & secondText
            Return result
        Catch ex As Exception
            Return StringResolver.ResolveString(-1449004017)

        End Try
    End Function

    Public Function ParseTimeToSeconds(timeText As String) As Integer
        Dim separatorText As String = StringResolver.ResolveString(-1449020137)

        Dim separators As Char() = separatorText.ToCharArray()
        Dim parts As String() = Nothing
        ' Each character of the resolved text counts as a separator, and the limit of 3 leaves any
        ' extra separators inside the last part. The part count is therefore 1, 2 or 3, and it
        ' decides how the text is completed before conversion.
        parts = timeText.Split(separators, 3)

        Dim partCount As Integer = parts.Length

        Dim c_h As Integer = 0
        Dim c_m As Integer = 0
        Dim c_s As Integer = 0

        Dim time As DateTime

        Try
            If partCount = 1 Then
                ' The string-to-DateTime conversion is implicit and culture-dependent. With one
                ' part, a resolved prefix is prepended and only the seconds are used.
                time = StringResolver.ResolveString(-1449003532) & timeText
                c_s = time.Second
                Return c_s
            ElseIf partCount = 2 Then
                ' With two parts, a different prefix is prepended and the result is
                ' minutes*60+seconds. For example, 4 minutes and 5 seconds give 245.
                time = StringResolver.ResolveString(-1449003527) & timeText
                c_s = time.Second
                c_m = time.Minute
                Return c_m * 60 + c_s

            ElseIf partCount = 3 Then
                ' Three parts are converted as written. For example, 1 hour, 2 minutes and 5
                ' seconds give 3600+120+5 = 3725.
                time = timeText
                c_s = time.Second
                c_m = time.Minute
                c_h = time.Hour
                Return c_h * 3600 + c_m * 60 + c_s
            End If

        Catch exs As Exception
            ' Text that does not convert to a DateTime yields 0 rather than an error.
            Return 0
        End Try

        Return 0

    End Function

    Public Function StripPrefix(text As String) As String
        If Len(text) = 0 Then Return String.Empty

        ' Keeps only a fixed-length tail, chosen by the first two characters. One prefix keeps the
        ' last 5 characters, and then the last 4 when those 5 start with a second resolved string.
        ' Another prefix keeps the last 7. Any other text is returned unchanged.
        If Left(text, 2) = StringResolver.ResolveString(-1449004017) Then
            text = Right(text, 5)
            If Left(text, 1) = StringResolver.ResolveString(-1449019216) Then text = Right(text, 4)

        ElseIf Left(text, 2) = StringResolver.ResolveString(-1449003537) Then
            text = Right(text, 7)
        End If

        Return text
    End Function

    Public Function CreateDirectoryPath(basePath As String, relativePath As String, includeFirst As Boolean) As String


        ' Segments are split on backslash. Unless includeFirst is set, segment 0 is skipped, so
        ' "x\Artist\Album" builds only Artist and then Album under basePath.
        Dim parts As String() = relativePath.Split("\"c)

        Dim currentPath As String = basePath
        Dim setDir As Integer = 1

        If includeFirst Then setDir = 0
        For id As Integer = setDir To parts.Length - 1

            Dim part As String = parts(id)
            ' Each segment has the resolved characters removed, then is joined to the running path
            ' with a resolved separator. Each level is created when missing, and the deepest path
            ' is returned.
            part = part.Replace(StringResolver.ResolveString(-1449020137), String.Empty)
            currentPath = currentPath & StringResolver.ResolveString(-1449065364) & part
            Dim directory As New DirectoryInfo(currentPath)

            If directory.Exists = False Then
                directory.Create()
            End If

        Next
        Return currentPath
    End Function

    Public Function GetPathBeforeLastBackslash(text As String) As String
        Dim result As String = String.Empty

        ' Scans from the end for the last occurrence of the resolved character (-1449065736) and
        ' returns everything before it. When the character is absent, the result is empty.
        For index As Integer = Len(text) To 1 Step -1
            If Mid(text, index, 1) = StringResolver.ResolveString(-1449065736) Then
                Return Left(text, index - 1)
            End If
        Next

        Return result
    End Function

    Public Function GetTextAfterLastBackslash(text As String) As String
        Dim result As String = String.Empty

        ' Returns the text after the last -1449065364 character. GetTextAfterLastSeparator and
        ' GetSuffixAfterSeparator run the same scan and give the same result. The result is empty
        ' when the character is absent or is the final character.
        For n As Integer = text.Length To 1 Step -1
            If Mid(text, n, 1) = StringResolver.ResolveString(-1449065364) Then

                result = Right(text, Len(text) - n)
                Exit For

            End If
        Next

        Return result
    End Function

    Public Function FindMatchingSuffix(path As String, text As String) As String

        ' Takes the last backslash segment of path and returns text from that segment's first
        ' appearance onward. For path "a\b\song.mp3" and text "x\song.mp3\y", the result is
        ' "song.mp3\y". A path ending in a backslash has an empty last segment, which matches at
        ' position 1 and returns all of text.
        Dim parts As String() = path.Split("\"c)

        Dim lastPart As String = parts(parts.Length - 1)

        Dim result As String = String.Empty

        For index As Integer = 1 To text.Length
            If Mid(text, index, Len(lastPart)) = lastPart Then
                result = Right(text, Len(text) - (index - 1))
                Exit For
            End If

        Next

        Return result
    End Function

    Public Function GetTextAfterLastSeparator(text As String) As String
        Dim result As String = String.Empty
        Dim count As Integer = 0

        count = Len(text)

        For index As Integer = count To 1 Step -1
            If Mid(text, index, 1) = StringResolver.ResolveString(-1449065364) Then
                result = Right(text, count - index)
                Exit For
            End If
        Next

        Return result
    End Function

    Public Function GetPathBeforeLastSeparator(text As String) As String
        Dim result As String = String.Empty
        Dim count As Integer = Len(text)


        For n As Integer = count To 1 Step -1
            ' Unlike GetPathBeforeLastBackslash, this looks for the -1449065364 character.
            If Mid(text, n, 1) = StringResolver.ResolveString(-1449065364) Then
                result = Left(text, n - 1)
                Exit For

            End If
        Next

        Return result
    End Function

    Public Function GetSuffixAfterSeparator(text As String) As String
        Dim result As String = String.Empty
        Dim count As Integer = Len(text)

        For n As Integer = count To 1 Step -1
            If Mid(text, n, 1) = StringResolver.ResolveString(-1449065364) Then

                result = Right(text, count - n)
                Exit For

            End If
        Next

        Return result
    End Function

    Public Function GetTextAfterNthSeparator(text As String, occurrence As Integer) As String
        Dim found As Integer = 0
        Dim result As String = String.Empty
        Dim count As Integer = Len(text)
        Dim n As Integer

        ' Counts separator characters from the right and stops at the occurrence-th one. For a
        ' 5-character text with separators at positions 2 and 4, occurrence 2 stops at n = 2 and
        ' returns the last 3 characters.
        For n = count To 1 Step -1
            If Mid(text, n, 1) = StringResolver.ResolveString(-1449065364) Then

                found = found + 1
                If found = occurrence Then
                    Exit For
                End If

            End If
        Next

        ' When fewer separators exist than requested, or occurrence is 0 or less, the loop runs
        ' out with n = 0. In that case the whole text is returned.
        result = Right(text, count - n)

        Return result

    End Function

    ''' <summary>
    ''' Split always yields at least one element, so an empty path counts as 1, and "a\b\" counts as
    ''' 3 because of the trailing empty segment.
    ''' </summary>
    Public Function CountPathSegments(path As String) As Integer
        Dim pathText As String = path
        Dim parts As String() = pathText.Split("\"c)
        Return parts.Length
    End Function

    Public Function GetTrailingSegment(text As String) As String
        Dim result As String = String.Empty

        For index As Integer = Len(text) To 1 Step -1
            ' Searches for the -1449065736 character, the same one GetPathBeforeLastBackslash
            ' uses. The result is empty when it is absent.
            If Mid(text, index, 1) = StringResolver.ResolveString(-1449065736) Then

                result = Right(text, Len(text) - index)

                Return result
            End If
        Next

        Return String.Empty
    End Function

    Public Function GetDriveLetter(path As String) As String
        Dim found As Integer = 0
        Dim result As String = String.Empty
        Dim count As Integer = Len(path)

        ' Text starting with this resolved two-character prefix is treated as having no drive
        ' letter.
        If Left(path, 2) = StringResolver.ResolveString(-1449003564) Then
            Return String.Empty
        End If

        Dim n As String = UCase(Left(path, 1))
        '
        ' A - Z char.
        '
        If Asc(n) >= 65 And Asc(n) <= 90 Then
            Return n
        End If

        Return String.Empty
    End Function

    ''' <summary>
    ''' Rebuilds the text one character at a time, and the first matching branch decides each
    ''' character. Two characters map to one replacement and two to another, three are dropped, two
    ''' get their own substitutes, and all other characters are kept. The dropped -1449017915 is the
    ''' character OpenInExplorer and RunAsAdministrator wrap around paths.
    ''' </summary>
    Public Function SanitizeFileName(text As String) As String

        Dim result As String = String.Empty

        For index As Integer = 1 To Len(text)
            If Mid(text, index, 1) = StringResolver.ResolveString(-1449065364) Then
                result = result & StringResolver.ResolveString(-1449065502)
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449006792) Then
                result = result & StringResolver.ResolveString(-1449065502)
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449020137) Then
                result = result & StringResolver.ResolveString(-1449065736)
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449064692) Then
                result = result & StringResolver.ResolveString(-1449065736)
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449003555) Then
                result = result & String.Empty
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449017915) Then
                result = result & String.Empty

            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449003579) Then
                result = result & StringResolver.ResolveString(-1449009113)
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449003571) Then
                result = result & StringResolver.ResolveString(-1449009105)
            ElseIf Mid(text, index, 1) = StringResolver.ResolveString(-1449049938) Then
                result = result & String.Empty
            Else
                result = result & Mid(text, index, 1)
            End If
        Next

        Return result
    End Function

    Public Function FormatFileSize(size As Long) As String
        ' Units step by decimal thousands, not 1024. Anything below 1000, negatives included,
        ' returns one fixed resolved string without the number. For example, 2,500,000 falls in
        ' the second range and formats 2.5 before its unit suffix.
        If size < 1000 Then
            Return StringResolver.ResolveString(-1449003605)

        ElseIf size >= 1000 And size < 1000000 Then
            Return String.Format(StringResolver.ResolveString(-1449003595), size / 1000) & StringResolver.ResolveString(-1449064833)


        ElseIf size >= 1000000 And size < 1000000000 Then
            Return String.Format(StringResolver.ResolveString(-1449003595), size / 1000000) & StringResolver.ResolveString(-1449003618)

        ElseIf size >= 1000000000 Then
            Return String.Format(StringResolver.ResolveString(-1449003595), size / 1000000000) & StringResolver.ResolveString(-1449003644)

        End If
        Return StringResolver.ResolveString(-1449003638)
    End Function

    Public Function LoadDataSetFromXml(path As String) As DataSet


        ' Dir returns an empty string for a path it cannot find, so only a missing file yields
        ' Nothing. A file that fails to parse shows a message and still returns the DataSet as it
        ' stands after the failed read.
        If Len(Dir(path)) <= 0 Then
            Return Nothing
        End If

        Dim dataSet As New DataSet

        Try
            dataSet.ReadXml(path, XmlReadMode.Auto)
        Catch ex As Exception
            MsgBox(StringResolver.ResolveString(-1449005952) & path)
        End Try

        Return dataSet
    End Function

    Public Function OpenInExplorer(path As String, selectOnly As [Boolean]) As [Boolean]
        ' The path is wrapped in the resolved quote character before being passed as an argument.
        Dim quotedPath As String = StringResolver.ResolveString(-1449017915) & path & StringResolver.ResolveString(-1449017915)

        Try
            Dim explorer As New System.Diagnostics.Process()
            explorer.StartInfo.FileName = StringResolver.ResolveString(-1449003649)

            ' The argument prefix depends on the path. A path ending in the separator gets one
            ' prefix; otherwise selectOnly chooses between two others.
            If Right(path, 1) = StringResolver.ResolveString(-1449065364) Then
                explorer.StartInfo.Arguments = StringResolver.ResolveString(-1449003670) & quotedPath
            Else
                If selectOnly = False Then
                    explorer.StartInfo.Arguments = StringResolver.ResolveString(-1449003695) & quotedPath
                Else
                    explorer.StartInfo.Arguments = StringResolver.ResolveString(-1449003699) & quotedPath
                End If
            End If

            explorer.Start()
            Return True


        Catch ex As Exception
            ' Only an exception whose message equals the resolved text shows a message box. Every
            ' exception path leaves the function without a Return, so it returns False by default.
            If ex.Message = StringResolver.ResolveString(-1449003744) Then

                MsgBox(StringResolver.ResolveString(-1449004334))
                Return False
            End If
        End Try
    End Function

    Public Function RunAsAdministrator(path As String) As [Boolean]
        Dim quotedPath As String = StringResolver.ResolveString(-1449017915) & path & StringResolver.ResolveString(-1449017915)

        Try
            Dim process As New System.Diagnostics.Process()
            process.StartInfo.FileName = StringResolver.ResolveString(-1449004387)

            ' On major version 6 and later, the launch goes through shell execute with a resolved
            ' verb. Otherwise the process is started directly. The function either returns True or
            ' rethrows.
            If System.Environment.OSVersion.Version.Major >= 6 Then
                process.StartInfo.UseShellExecute = True
                process.StartInfo.Verb = StringResolver.ResolveString(-1449004405)
            End If

            process.StartInfo.Arguments = quotedPath

            process.Start()

            Return True


        Catch ex As Exception
            Throw ex

        End Try
    End Function

    Public Function LoadImageFromFile(path As String) As Image
        ' The whole file is copied into memory and the file stream is closed at once, so the file
        ' is not kept open. The MemoryStream is left open because Image.FromStream needs its
        ' stream for as long as the image is used.
        Dim stream As New FileStream(path, FileMode.Open, FileAccess.Read)
        Dim buffer(Convert.ToInt32(stream.Length)) As Byte

        stream.Read(buffer, 0, Convert.ToInt32(stream.Length))
        stream.Close()

        Dim memoryStream As New IO.MemoryStream(buffer)

        Return Image.FromStream(memoryStream)

    End Function

    Public Function FindColumnIndexByTag(targetList As System.Windows.Forms.ListView, tag As String) As Integer
        Dim index As Integer = 0

        For index = 0 To targetList.Columns.Count - 1
            ' Compares each column's Tag as a string and returns the first match. When no column
            ' matches, an exception naming the tag is raised instead of returning a sentinel.
            If CStr(targetList.Columns(index).Tag) = tag Then Return targetList.Columns(index).Index
        Next

        Throw New Exception(StringResolver.ResolveString(-1449004417) & tag)
    End Function

    Public Function FindItemsByText(targetList As System.Windows.Forms.ListView, searchText As String, exactLength As Boolean, includeSubItems As Boolean) As Collection
        Dim searching As Boolean = True
        Dim results As New Collection
        Dim startIndex As Integer = 0

        While searching


            Dim item As System.Windows.Forms.ListViewItem = Nothing
            If targetList.Items.Count > 0 Then
                ' FindItemWithText matches items whose text begins with searchText. Each hit moves
                ' startIndex past itself, so the loop visits successive matches in list order.
                item = targetList.FindItemWithText(searchText, includeSubItems, startIndex)
            End If
            If item IsNot Nothing Then
                startIndex = (item.Index + 1)

                If exactLength Then
                    ' Combined with the prefix match, the equal-length test keeps only items whose
                    ' full text equals searchText, ignoring case.
                    If Len(item.Text) = Len(searchText) Then
                        results.Add(item)
                    End If
                Else
                    results.Add(item)
                End If
            Else

                searching = False
            End If

            ' Stops once the next start index would be past the last item, as well as when no
            ' further match is found. The result is a 1-based VB Collection.
            If startIndex = targetList.Items.Count Then

                Exit While
            End If


        End While

        Return results

    End Function

    Public Sub AddListViewRow(isChecked As Boolean, targetList As System.Windows.Forms.ListView, values As Array, textColor As Color, imageIndex As Integer, tagImage As Image)

        Dim li As New System.Windows.Forms.ListViewItem


        If isChecked = True Then li.Checked = True
        ' The first array element becomes the item text, and the remaining elements become
        ' subitems in order.
        li.Text = values(0)

        li.ForeColor = textColor
        Try
            ' An image index of -1 is turned into 0, so every row gets an image.
            If imageIndex <> -1 Then
                li.ImageIndex = imageIndex
            Else
                li.ImageIndex = 0
            End If
        Catch ex As Exception
            Throw ex
        End Try


        If tagImage IsNot Nothing Then
            li.Tag = tagImage
        End If

        For i As Integer = 1 To values.Length - 1
            li.SubItems.Add(values(i))
        Next

        targetList.Items.Add(li)
    End Sub

    ''' <summary>
    ''' Call this each time the text changes. It returns True only when a completion was applied,
    ''' and returns False for an empty list or empty text. The empty-text exit happens before
    ''' BeginUpdate, so updates are never left suspended.
    ''' </summary>
    Public Function AutoCompleteComboBox(ByRef comboBox As System.Windows.Forms.ComboBox) As Boolean

        Dim textLength As Integer = 0
        Dim foundIndex As Long = 0
        Dim selectionLength As Integer = 0
        Try
            With comboBox
                If .Items.Count > 0 Then

                    If .Text = vbNullString Then

                        Exit Function
                    End If

                    comboBox.BeginUpdate()

                    ' And binds tighter than Or. Completion runs when the new text contains the
                    ' previous text and is exactly one character longer, or when its first
                    ' character differs from a non-empty previous text. In both cases the sentinel
                    ' must be absent. Going from "ab" to "abc" completes, but deleting from "ab"
                    ' to "a" takes the ElseIf branch and only records "a". On the first keystroke
                    ' the stored text is Nothing, InStr returns 1 and the lengths 0 and 1 match,
                    ' so completion runs.
                    If (InStr(1, .Text, autoCompleteText, CompareMethod.Text) <> 0 And Len(autoCompleteText) = Len(.Text) - 1 Or Left(.Text, 1) <> Left(autoCompleteText, 1) And autoCompleteText <> vbNullString) And autoCompleteText <> CStr(597L) Then

                        Dim ls_update As String = .Text

                        textLength = Len(ls_update)
                        ' FindString finds the first item that begins with the typed text,
                        ' ignoring case. -1 means no item does.
                        foundIndex = .FindString(ls_update)

                        AutoCompleteComboBox = (foundIndex <> -1L)
                        If AutoCompleteComboBox Then

                            ' The sentinel is set while SelectedIndex is changed, so a nested call
                            ' made during that change skips both branches.
                            autoCompleteText = CStr(597L)
                            .SelectedIndex = CInt(foundIndex)
                            selectionLength = Len(.Text) - textLength
                            Dim ls_autoaddtext As String = ls_update
                            ' Selects the completed tail after the typed characters. Typing "ab"
                            ' with a match "abcde" highlights "cde", so the next keystroke
                            ' replaces it.
                            .SelectionStart = textLength
                            .SelectionLength = selectionLength
                            autoCompleteText = ls_autoaddtext
                        End If
                    ElseIf autoCompleteText <> CStr(597L) Then

                        autoCompleteText = .Text

                    End If

                    comboBox.EndUpdate()

                End If
            End With


        Catch excep As Exception
            Throw excep
        End Try
    End Function


    ''' <summary>
    ''' A numeric ID3v1 genre such as "17" or "(17)" becomes its name; any other text is returned as it is.
    ''' </summary>
    Public Function ResolveGenre(genre As String) As String
        Dim genreNumber As Byte
        ' Trim removes any number of surrounding parentheses, so "(17)" becomes "17". Text that is
        ' not a whole number from 0 to 255 fails TryParse and is returned unchanged.
        If Byte.TryParse(genre.Trim("("c, ")"c), genreNumber) Then Return TagLib.Genres.IndexToAudio(genreNumber)
        Return genre
    End Function

End Class
