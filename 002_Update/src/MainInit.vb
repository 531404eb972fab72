''' <summary>
''' Splits the "|"-separated command line into a shared array that the update form reads, and cuts
''' paths at a chosen backslash.
''' </summary>
Module MainInit

    Public GlbCommandLineArgs() As String

    ''' <summary>
    ''' Returns the text before the Nth backslash that does not follow a colon, so "C:\a\b\c" with 2
    ''' skips the drive slash and gives "C:\a\b", while 0 or a count larger than the number of such
    ''' slashes gives the whole path.
    ''' </summary>
    Public Function TrimPath(ByVal strPathToTrim As String, ByVal iFolderNumberToTrim As Integer) As String

        Dim fFirstParsePass As Boolean = True

        Dim i As Integer
        Dim iSlashCount As Integer

        Dim strTemp As String

        Do While fFirstParsePass = True AndAlso i < Len(strPathToTrim)

            i += 1

            If Mid(strPathToTrim, i, 1) = "\" Then

                If i = 1 OrElse Mid(strPathToTrim, i - 1, 1) <> ":" Then

                    iSlashCount += 1

                    If iSlashCount = iFolderNumberToTrim Then

                        Exit Do

                    Else

                        strTemp = strTemp + Mid(strPathToTrim, i, 1)

                    End If

                Else

                    strTemp = strTemp + Mid(strPathToTrim, i, 1)

                End If

            Else

                strTemp = strTemp + Mid(strPathToTrim, i, 1)

            End If

        Loop

        Return strTemp

    End Function

    Public Sub Main()

        ' Index 0 is the install folder, 1 the folder to restart from, and 2 and 3 the old and new
        ' version shown in the status label.
        GlbCommandLineArgs = Command.Split("|")

        If GlbCommandLineArgs.Length < 4 Then

            MsgBox("Wrong number of parameters")

            End

        End If

        Application.Run(New frmUpdate)

    End Sub

End Module
