Imports System.Diagnostics
Imports System.Runtime.InteropServices

' The updater runs as a child process under Mono against the Windows Installer stand-in (stubs/MsiExec),
' whose installed-products record lies in the child's own application data folder (XDG_CONFIG_HOME).
' Mono looks up both shell-executed names (MsiExec.exe, then the setup package) in the updater's own
' working directory, so the updater starts in the install folder and both lie there.
Public Class UpdateTests
    Implements IDisposable

    Private Const Product As String = "{4328F649-6A80-42F1-B61A-202A9CECB77F}"
    Private ReadOnly Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Install As String = Path.Combine(Work, "Install")
    Private ReadOnly Package As String = Path.Combine(Install, "iPodTagExpressSetup.msi")
    Private ReadOnly Record As String = Path.Combine(Work, "InstalledProducts.txt")
    Private ReadOnly OldEntry As String = Product & "|1.0|" & Path.Combine(Work, "Old")

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11" (ByVal display As IntPtr) As IntPtr
    Private Declare Function XQueryTree Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    Private Declare Function XFetchName Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByRef name As IntPtr) As Integer
    Private Declare Ansi Function XInternAtom Lib "libX11" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Integer) As IntPtr
    Private Declare Function XChangeProperty Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal [property] As IntPtr, ByVal type As IntPtr, ByVal format As Integer, ByVal mode As Integer, ByVal data As IntPtr(), ByVal count As Integer) As Integer
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal display As IntPtr) As Integer

    Public Sub New()
        Directory.CreateDirectory(Install)
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MsiExec.exe")
        File.Copy(stub, Path.Combine(Install, "MsiExec.exe"))
        File.Copy(stub, Package)
        File.WriteAllLines(Record, {OldEntry})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Work, True)
    End Sub

    <Fact>
    Public Sub UpdaterUninstallsInstallsIntoTheFolderAndRemovesThePackage()
        Dim updater As Process = StartUpdater(Install & "|" & Work & "|1.0|1.1")
        Dim done As Boolean = WaitFor(Function() Not File.Exists(Package) AndAlso Not File.ReadAllText(Record).Contains(OldEntry), 60)
        If Not updater.HasExited Then updater.Kill()
        Assert.True(done)
        Dim entries As String() = File.ReadAllLines(Record)
        Assert.Single(entries)
        Assert.StartsWith(Product & "|", entries(0))
        Assert.EndsWith("|" & Install, entries(0))
    End Sub

    <Fact>
    Public Sub FewerThanFourPartsRunNoStep()
        Dim updater As Process = StartUpdater(Install & "|" & Work)
        Dim changed As Boolean = WaitFor(Function() Not File.Exists(Package) OrElse File.ReadAllText(Record).Trim() <> OldEntry, 5)
        Dim waiting As Boolean = Not updater.HasExited
        If waiting Then updater.Kill()
        Assert.False(changed)
        Assert.True(waiting)
    End Sub

    Private Function StartUpdater(ByVal commandLine As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Update.exe") & """ """ & commandLine & """")
        info.UseShellExecute = False
        info.WorkingDirectory = Install
        info.EnvironmentVariables("XDG_CONFIG_HOME") = Work
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ' Polls twice a second, each time activating the updater's window, until the condition holds or the time is up.
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        For i As Integer = 1 To seconds * 2
            Activate("iPod Tag Express Product Update")
            If condition() Then Return True
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

    ' The updater's steps start in its Activated handler. Under Xvfb no window manager activates a window,
    ' so this does what one does: it names the window as the root's _NET_ACTIVE_WINDOW, which Mono follows.
    Private Shared Sub Activate(ByVal title As String)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim root As IntPtr = XDefaultRootWindow(display), parent As IntPtr, children As IntPtr, count As Integer
        XQueryTree(display, root, root, parent, children, count)
        For i As Integer = 0 To count - 1
            Dim window As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size), name As IntPtr
            If XFetchName(display, window, name) <> 0 AndAlso Marshal.PtrToStringAnsi(name) = title Then
                XChangeProperty(display, root, XInternAtom(display, "_NET_ACTIVE_WINDOW", 0), New IntPtr(33), 32, 0, {window}, 1)
            End If
        Next
        XCloseDisplay(display)
    End Sub

End Class
