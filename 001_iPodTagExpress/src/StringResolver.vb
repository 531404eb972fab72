Namespace Global

    ''' <summary>
    ''' Stand-in for the program's hidden string table: it returns the decimal text of the id itself,
    ''' so two lookups of the same id still compare equal.
    ''' </summary>
    Module StringResolver

        Public Function ResolveString(ByVal id As Integer) As String
            Return id.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Messages that are kept as plain text.
        ''' </summary>
        Friend NotInheritable Class vbMessage
            Public Const RegistrationAdvertisement As String = "Thank you for trying iPod Tag Express. Register to remove the limits of the trial version:"
        End Class

    End Module

End Namespace
