Imports iPodTagExpress

Public Class StartTests

    <Fact>
    Public Sub ShippedProfileHoldsTheNineTrialFields()
        Dim profile As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & "-1449015380"))
        Dim fields As String() = Crypto.Decrypt(profile.Trim(), iPodTagExpress.My.Resources.LibraryName).Split("|"c)
        Assert.Equal(9, fields.Length)
    End Sub

End Class
