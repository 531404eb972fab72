' Stands in for Windows Installer's MsiExec.exe and for the setup package (this assembly copied under the
' package's name, iPodTagExpressSetup.msi), with only what the updater calls. The installed products are
' lines "{product code}|version|folder" in InstalledProducts.txt in the user's application data folder.
'   MsiExec.exe /x{product code} /quiet      removes that product's lines (exit code 1605 when none).
'   <package> /Q INSTALLDIR="folder"          creates the folder and records this package's product there,
'                                            with the version of this file.
Module MsiExec

    ' The product code of the package this assembly stands in for (the updater's GlbAppGUID).
    Private Const ProductCode As String = "{4328F649-6A80-42F1-B61A-202A9CECB77F}"

    Function Main(ByVal args() As String) As Integer
        Dim record As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "InstalledProducts.txt")
        Dim lines As New List(Of String)
        If File.Exists(record) Then lines.AddRange(File.ReadAllLines(record))

        If args.Length > 0 AndAlso args(0).StartsWith("/x", StringComparison.OrdinalIgnoreCase) Then
            Dim code As String = args(0).Substring(2)
            If lines.RemoveAll(Function(l) l.StartsWith(code & "|", StringComparison.OrdinalIgnoreCase)) = 0 Then Return 1605
        Else
            Dim folder As String = Array.Find(args, Function(a) a.StartsWith("INSTALLDIR=", StringComparison.OrdinalIgnoreCase)).Substring(11)
            Directory.CreateDirectory(folder)
            lines.Add(ProductCode & "|" & Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString() & "|" & folder)
        End If

        Directory.CreateDirectory(Path.GetDirectoryName(record))
        File.WriteAllLines(record, lines)
        Return 0
    End Function

End Module
