Imports System.IO
Imports System.Net

''' <summary>
''' The Downloader tab and the prerequisite downloader.
''' </summary>
Public Class DownloadTests
    ''' <summary>
    ''' The bytes repeat the values 0 to 250 every 251 bytes over 300000 bytes, so a copy that
    ''' loses, adds or shifts bytes no longer compares equal.
    ''' </summary>
    Private Shared ReadOnly Body As Byte() = Enumerable.Range(0, 300000).Select(Function(i) CByte(i Mod 251)).ToArray()

    ''' <summary>
    ''' The downloader is expected to save into the Downloads folder of the user profile, under the
    ''' last segment of the address.
    ''' </summary>
    Private Shared Function Downloaded(name As String) As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads", name)
    End Function

    <Fact>
    Public Sub ALinkThatDownloadsOpensADownloaderTabThatFetchesIt()
        Using server As New WebServer()
            ' A fresh GUID in the path keeps this run's file from clashing with a file left in
            ' Downloads by an earlier run.
            Dim address = server.Add("/file" & Guid.NewGuid().ToString("N") & ".bin", "application/octet-stream", Body)
            ' This keeps everything after the last slash, so an address ending in /file<32 hex
            ' digits>.bin gives file<32 hex digits>.bin.
            Dim target = Downloaded(address.Substring(address.LastIndexOf("/") + 1))
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       ' The address serves a binary content type, and the test expects the first
                       ' pane to switch to a tab titled Downloader instead of showing a page.
                       User.Type(split.txtURL, address, Keys.Enter)
                       Ui.WaitFor(Function() split.WebPages1.SelectedPage.Text = "Downloader")
                       Dim list = CType(split.WebPages1.SelectedPage.Controls(0), Downloader).lstDownloads
                       Assert.Equal(address, list.Items(0).Text)
                       ' Waiting for the status column to read Done ensures the bytes are compared
                       ' only after the download has finished.
                       Ui.WaitFor(Function() list.Items(0).SubItems(1).Text = "Done")
                   End Sub)
            ' This runs after Ui.Run has disposed the forms, so the whole file must already be on
            ' disk.
            Assert.Equal(Body, File.ReadAllBytes(target))
            File.Delete(target)
        End Using
    End Sub

    <Fact>
    Public Sub TheToolboxOpensDownloadersThatAddTypedAddressesOnly()
        Using server As New WebServer()
            ' Only /none.bin is registered, and the swap gives /missing.bin, which the server
            ' answers with 404, so the entry should end as Failed.
            Dim address = server.Add("/none.bin", "application/octet-stream", Body).Replace("none", "missing")
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       split.btnDownloads.RaiseClick()
                       Assert.Equal("Downloader", split.WebPages1.SelectedPage.Text)
                       Dim tab = CType(split.WebPages2.SelectedPage.Controls(0), Downloader)
                       ' The first Add click has an empty address box and must add nothing to the
                       ' list.
                       User.Click(tab.btnAdd)
                       Assert.Empty(tab.lstDownloads.Items)
                       tab.txtURL.Text = address
                       User.Click(tab.btnAdd)
                       Ui.WaitFor(Function() tab.lstDownloads.Items(0).SubItems(1).Text = "Failed")
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Sends the installers' vendor addresses to the server on this machine.
    ''' </summary>
    Private Class Redirect
        Implements IWebRequestCreate

        ''' <summary>
        ''' Each test sets this to its own server's port before any vendor download starts, and
        ''' every request sent through either prefix reads it.
        ''' </summary>
        Public Port As Integer

        Public Function Create(uri As Uri) As WebRequest Implements IWebRequestCreate.Create
            ' The path and query are kept, so a vendor address maps to the same path on the local
            ' server, where the test registers the installers.
            Return WebRequest.CreateDefault(New Uri("http://127.0.0.1:" & Port & uri.PathAndQuery))
        End Function
    End Class

    ''' <summary>
    ''' One instance serves both prefixes, so setting its Port once redirects both.
    ''' </summary>
    Private Shared ReadOnly Vendors As New Redirect()

    ''' <summary>
    ''' The shared constructor registers the prefixes once per process, and WebRequest.Create then
    ''' hands addresses with those prefixes to Redirect.Create.
    ''' </summary>
    Shared Sub New()
        WebRequest.RegisterPrefix("https://download.microsoft.com/", Vendors)
        WebRequest.RegisterPrefix("https://appldnld.apple.com/", Vendors)
    End Sub

    <Fact>
    Public Sub PrerequisitesDownloadToTheTempFolderAndCanBeCancelled()
        Using server As New WebServer()
            server.Add("/download/1/1/1/1116b75a-9ec3-481a-a3c8-1777b5381140/vcredist_x86.exe", "application/octet-stream", Body)
            server.Add("/QuickTime/041-9648.20130522.Rftg5/QuickTimeInstaller.exe", "application/octet-stream", Body)
            Dim folder = Path.Combine(Path.GetTempPath(), "Light", "Prerequisites")
            ' The port must be set before the clicks, because the server's port is picked at
            ' random and the prefixes were registered before this server existed.
            Vendors.Port = server.Port
            Ui.Run(Sub()
                       Dim forms = Light.My.MyProject.Forms
                       User.Click(forms.Toolbox.RadButton4)
                       Assert.Equal(Body, File.ReadAllBytes(Path.Combine(folder, "vcredist_x86.exe")))
                       Assert.Equal(100, forms.PreDL.RadProgressBar1.Value1)

                       ' With Hold set, the server waits five seconds before answering, which
                       ' leaves time for the dialog's button to be pressed during the download.
                       server.Hold = True
                       ' The dialog blocks in its own loop, so the click on it has to be scheduled
                       ' before RadButton5 opens it.
                       User.WhenOpen(Function(f) f Is forms.PreDL, Sub() forms.PreDL.RadButton1.PerformClick())
                       User.Click(forms.Toolbox.RadButton5)
                       Assert.False(File.Exists(Path.Combine(folder, "QuickTimeInstaller.exe")))

                       ' Showing the dialog with a name it does not match must leave the request
                       ' count unchanged.
                       Dim asked = server.Requests.Count
                       forms.PreDL.txtPreName.Text = "Something else"
                       forms.PreDL.ShowDialog()
                       Assert.Equal(asked, server.Requests.Count)
                   End Sub)
        End Using
    End Sub
End Class
