Imports System.Text.RegularExpressions

''' <summary>
''' Text clean-up used by the tag trimming and the file naming of copies.
''' </summary>
Module TextHelpers

    Private Const SeparatorChars As String = " -_.,:;()[]{}"

    ''' <summary>
    ''' Removes separators and brackets from both ends; with removeDigits, digits anywhere go too, so
    ''' "- 2004 -" gives an empty string.
    ''' </summary>
    Public Function CleanText(ByVal text As String, ByVal removeDigits As Boolean) As String
        If removeDigits Then text = Regex.Replace(text, "[0-9]", String.Empty)
        Return text.Trim(SeparatorChars.ToCharArray())
    End Function

    ''' <summary>
    ''' The text after the first occurrence of marker, ignoring case; the text itself when marker
    ''' is not in it. For example, ("Artist - Song", "Artist") gives " - Song".
    ''' </summary>
    Public Function TextAfterMarker(ByVal text As String, ByVal marker As String) As String
        Dim position As Integer = InStr(1, text, marker, CompareMethod.Text)
        If position = 0 Then Return text
        Return Mid(text, position + Len(marker))
    End Function

    Public Function RemoveDigitRuns(ByVal text As String) As String
        Return Trim(Regex.Replace(text, "[0-9]+", String.Empty))
    End Function

    ''' <summary>
    ''' Puts the running number in front, zero-padded to the width of the total: ("Song", 3, 12)
    ''' gives "03 Song".
    ''' </summary>
    Public Function FormatPrefixedNumber(ByVal text As String, ByVal index As Integer, ByVal count As Integer) As String
        Return CStr(index).PadLeft(Len(CStr(count)), "0"c) & " " & text
    End Function

    ''' <summary>
    ''' Drops a leading track number and the separators after it: "01 - Song" gives "Song".
    ''' </summary>
    Public Function TrimLeadingPrefix(ByVal text As String) As String
        Return Regex.Replace(text, "^[0-9]+[ \-_.]*", String.Empty)
    End Function

End Module
