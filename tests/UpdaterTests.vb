Imports BradeLor

''' <summary>
''' The update server stand-in, python3's http.server, on port 80 of this machine (the name
''' www.updates.example points here), serving the files that a test puts in downloads/latest.
''' </summary>
Friend NotInheritable Class UpdateServer
    Implements IDisposable

    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Server As Process

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Root, "downloads", "latest"))
        Server = Process.Start(New ProcessStartInfo("python3", "-m http.server 80 --bind 127.0.0.1 --directory " & Root) With {.UseShellExecute = False, .RedirectStandardError = True})
        Server.BeginErrorReadLine()
        For attempt = 1 To 50
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", 80)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                If Server.HasExited Then Throw New InvalidOperationException("The update server could not start; is port 80 taken?")
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("The update server did not start.")
    End Sub

    Public Sub Serve(ByVal name As String, ByVal contents As Byte())
        File.WriteAllBytes(Path.Combine(Root, "downloads", "latest", name), contents)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Root, True)
    End Sub
End Class

Public Class UpdaterTests
    Inherits DialogTest

    ''' <summary>
    ''' Where the wizard keeps its downloads: the parent of the application data folder.
    ''' </summary>
    Private Shared ReadOnly Downloads As String = Path.GetDirectoryName(FileIO.SpecialDirectories.CurrentUserApplicationData)
    Private Shared ReadOnly Installer As String = "xprepairpro5_standard_x86.exe"

    Public Sub New()
        For Each name In {"xprpdb.dat", "xprp_update.dat", Installer, "installer.log"}
            File.Delete(Path.Combine(Downloads, name))
        Next
    End Sub

    Private Shared Function UpdateFile(ByVal version As String, ByVal ParamArray md5s As String()) As Byte()
        Return Text.Encoding.ASCII.GetBytes(String.Join(vbCrLf, {"Version=" & version}.Concat(md5s)) & vbCrLf)
    End Function

    Private Shared Function Show(ByVal ParamArray steps As Action(Of Form)()) As checkupdates.KillApp
        Return Run(Function() checkupdates.DisplayUpdater("Blue"), steps)
    End Function

    Private Shared Sub PressCheckOrUpdate(ByVal f As Form)
        CType(f, checkupdates).SimpleButton7.PerformClick()
    End Sub

    <Fact>
    Public Sub CheckListsANewerVersionAndTrustedPrograms()
        Using server As New UpdateServer
            server.Serve("xprp_update.dat", UpdateFile("5.1.0", "0123456789abcdef0123456789abcdef"))
            Show(AddressOf PressCheckOrUpdate,
                 Sub(f)
                     Dim wizard = CType(f, checkupdates)
                     Assert.Equal({"XP Repair Pro  -  Version 5.1.0", "Startup Manager  -  Trusted Programs Update"}, wizard.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                     Assert.True(wizard.ListView1.Items.Cast(Of ListViewItem)().All(Function(i) i.Checked))
                     Assert.Equal("Update Software", wizard.SimpleButton7.Text)
                     Assert.Equal("Status:  Update check complete.", wizard.BarStaticItem1.Caption)
                     wizard.SimpleButton8.PerformClick()
                 End Sub)
        End Using
        Assert.InRange(CLng(Stored("updater", "lastcheck")), DateTimeOffset.UtcNow.ToUnixTimeSeconds() - 60, DateTimeOffset.UtcNow.ToUnixTimeSeconds())
    End Sub

    <Fact>
    Public Sub CheckWithTheSameVersionAndCurrentTrustedProgramsFindsNothing()
        File.WriteAllText(Path.Combine(Downloads, "xprpdb.dat"), "trusted")
        Using server As New UpdateServer
            server.Serve("xprp_update.dat", UpdateFile(VALDETIA.Declares.myVER, VALDETIA.Common.MD5File(Path.Combine(Downloads, "xprpdb.dat"))))
            Show(AddressOf PressCheckOrUpdate,
                 Sub(f)
                     Dim wizard = CType(f, checkupdates)
                     Assert.Equal({"No updates are available."}, wizard.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                     Assert.False(wizard.ListView1.CheckBoxes)
                     Assert.Equal("Check for Updates", wizard.SimpleButton7.Text)
                     wizard.SimpleButton8.PerformClick()
                 End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Version parts are numbers: at 5.9.3, 5.10.0 is newer and 5.8.7 is not.
    ''' </summary>
    <Fact>
    Public Sub CheckComparesTheVersionPartsAsNumbers()
        Dim version = GetType(VALDETIA.Declares).GetField("myVER")
        Dim own = version.GetValue(Nothing)
        Dim listedFirst As New List(Of String)
        version.SetValue(Nothing, "5.9.3")
        Try
            Using server As New UpdateServer
                For Each offered In {"5.10.0", "5.8.7"}
                    server.Serve("xprp_update.dat", UpdateFile(offered))
                    Show(AddressOf PressCheckOrUpdate,
                         Sub(f)
                             listedFirst.Add(CType(f, checkupdates).ListView1.Items(0).Text)
                             CType(f, checkupdates).SimpleButton8.PerformClick()
                         End Sub)
                Next
            End Using
        Finally
            version.SetValue(Nothing, own)
        End Try
        Assert.Equal({"XP Repair Pro  -  Version 5.10.0", "Startup Manager  -  Trusted Programs Update"}, listedFirst)
    End Sub

    <Fact>
    Public Sub UpdateDownloadsTheChecksAndRunsTheInstallerOnlyWhenConfirmed()
        Using server As New UpdateServer
            server.Serve("xprp_update.dat", UpdateFile("5.1.0"))
            server.Serve("xprpdb.dat", Text.Encoding.ASCII.GetBytes("trusted"))
            server.Serve(Installer, File.ReadAllBytes(Path.Combine(VALDETIA.Common.AppPath, Installer)))
            Dim result = Show(AddressOf PressCheckOrUpdate, AddressOf PressCheckOrUpdate,
                              Sub(f)
                                  Assert.Equal("Install Update", f.Text)
                                  Press(f, "OK")
                              End Sub)
            Assert.Equal(checkupdates.KillApp.Kill, result)
            Assert.Equal("trusted", File.ReadAllText(Path.Combine(Downloads, "xprpdb.dat")))
            Dim log = Path.Combine(Downloads, "installer.log")
            For attempt = 1 To 100
                If File.Exists(log) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.StartsWith("Installer ran", File.ReadAllText(log))

            File.Delete(log)
            result = Show(AddressOf PressCheckOrUpdate, AddressOf PressCheckOrUpdate,
                          Sub(f) Press(f, "Cancel"), ReadyToTryAgain("Update Software"))
            Assert.Equal(checkupdates.KillApp.DontKill, result)
            Threading.Thread.Sleep(1000)
            Assert.False(File.Exists(log))
        End Using
    End Sub

    ''' <summary>
    ''' Answers No to the "Update Failed" message, which offers the downloads page.
    ''' </summary>
    Private Shared Sub DeclineTheWebsite(ByVal f As Form)
        Assert.Equal("Update Failed", f.Text)
        CType(f, valdetiaMsg).btnNo.PerformClick()
    End Sub

    ''' <summary>
    ''' Checks that the wizard's button is enabled again with buttonText, then closes the wizard.
    ''' </summary>
    Private Shared Function ReadyToTryAgain(ByVal buttonText As String) As Action(Of Form)
        Return Sub(f)
                   Dim wizard = CType(f, checkupdates)
                   Assert.True(wizard.SimpleButton7.Enabled)
                   Assert.Equal(buttonText, wizard.SimpleButton7.Text)
                   wizard.SimpleButton8.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ACheckWithNoServerListeningOpensTheDownloadsPageAndStaysReady()
        Using browser As New Browser
            Show(AddressOf PressCheckOrUpdate,
                 Sub(f)
                     Assert.Equal("Update Failed", f.Text)
                     Press(f, "Download")
                 End Sub,
                 Sub(f) Assert.Equal("Status:  Could not reach the update server.", CType(f, checkupdates).BarStaticItem1.Caption),
                 ReadyToTryAgain("Check for Updates"))
            Assert.Equal({"http://www.updates.example/downloads"}, browser.Opened())
        End Using
        Assert.Null(Stored("updater", "lastcheck"))
    End Sub

    <Fact>
    Public Sub AFileMissingOnTheServerOffersTheWebsiteAndStaysReady()
        Using server As New UpdateServer
            server.Serve("xprp_update.dat", UpdateFile("5.1.0"))
            Show(AddressOf PressCheckOrUpdate, AddressOf PressCheckOrUpdate, AddressOf DeclineTheWebsite, ReadyToTryAgain("Update Software"))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticCheckOptionsAreLoadedAndSaved()
        Store("updater", "autocheck", 0)
        Store("updater", "interval", 4)
        Show(Sub(f)
                 Dim wizard = CType(f, checkupdates)
                 Assert.False(wizard.CheckEdit1.Checked)
                 Assert.Equal(4, wizard.ComboBoxEdit1.SelectedIndex)
                 wizard.CheckEdit1.Checked = True
                 wizard.ComboBoxEdit1.SelectedIndex = 1
                 wizard.SimpleButton8.PerformClick()
             End Sub)
        Assert.Equal(1, Stored("updater", "autocheck"))
        Assert.Equal(1, Stored("updater", "interval"))
    End Sub
End Class
