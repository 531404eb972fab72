Imports iPodTagExpress

Public Class StartTests

    <Fact>
    Public Sub ShippedProfileHoldsTheNineTrialFields()
        Dim profile As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & "-1449015380"))
        Dim fields As String() = Crypto.Decrypt(profile.Trim(), iPodTagExpress.My.Resources.LibraryName).Split("|"c)
        Assert.Equal(9, fields.Length)
    End Sub

    <Fact>
    Public Sub TheSharePodLibLicenceIsRefusedAndTheDeviceStaysUnlicensed()
        Dim wasLicensed As Boolean = DeviceState._isLicensed
        Try
            Assert.ThrowsAny(Of Exception)(Sub() DeviceState.InitializeServices())
            Assert.False(DeviceState._isLicensed)
        Finally
            DeviceState._isLicensed = wasLicensed
        End Try
    End Sub

End Class
