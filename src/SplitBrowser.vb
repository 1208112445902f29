' Runs a two-pane tabbed web browser, where each pane is a Telerik page view whose tabs hold
' WebKit browser controls, Downloader pages or Noter pages. NewTab1 and NewTab2 build browser tabs
' for the left (WebPages1) and right (WebPages2) panes. They wire each browser they create to the
' same event handlers, which update one shared address box, progress bar and stop/refresh button.
' The handlers find their browser through the event sender or through the page's first control, so
' each browser tab must keep its browser as Controls.Item(0). On load the form adds MainBrowser's
' existing tabs to the left pane and opens a new tab in the right one, and btnSplit hands control
' back to MainBrowser.
Imports WebKit
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports Telerik.WinControls.Themes
Imports System.Net

Public Class SplitBrowser
    ''' <summary>
    ''' Mirrors the address box text, since txtURL_TextChanged rewrites it on every change,
    ''' including when the handlers below clear or fill the box.
    ''' </summary>
    Private Navigation As String
    Dim PhishChecker As New WebClient
    Dim URLToCheck As String
    Dim MsgBoxer As New RadMessageBox
    Dim STerm As String

    ''' <summary>
    ''' Builds a browser tab in the left pane. The browser must be the page's first control, because
    ''' the toolbar, zoom and selection handlers read it back through Controls.Item(0). Handlers are
    ''' attached before DocumentText is assigned, so the start page's own load already passes
    ''' through DocumentCompleted, which recognises the start-page text and captions the tab "New
    ''' Tab".
    ''' </summary>
    Public Function NewTab1()
        Dim aTab As New RadPageViewPage
        Dim theBrowser As New WebKitBrowser

        aTab.Controls.Add(theBrowser)
        aTab.Text = "Loading"

        theBrowser.Dock = DockStyle.Fill
        theBrowser.UseDefaultContextMenu = False
        theBrowser.UseCustomContextMenu = True
        WebPages1.Pages.Add(aTab)

        WebPages1.SelectedPage = aTab

        AddHandler theBrowser.DocumentCompleted, AddressOf DocumentCompleted
        AddHandler theBrowser.Navigating, AddressOf Navigating
        AddHandler theBrowser.CustomContextMenuManager.ShowContextMenu, AddressOf ContextShow
        AddHandler theBrowser.ProgressChanged, AddressOf ProgressChange
        AddHandler theBrowser.Error, AddressOf PageError
        AddHandler theBrowser.DangerousSiteDetected, AddressOf DangerousSite
        AddHandler theBrowser.DownloadBegin, AddressOf DownloadBegin
        AddHandler theBrowser.DocumentTitleChanged, AddressOf TitleChanged

        ' The user agent comes from settings and is reapplied in Navigating and on every refresh,
        ' so a changed setting takes effect on the next load.
        theBrowser.UserAgent = My.Settings.SUserAgent
        theBrowser.DocumentText = My.Resources.NGTab

        WebPages1.SelectedPage.Text = "New Tab"

        txtURL.Focus()
    End Function

    ''' <summary>
    ''' Same construction as NewTab1 but for the right pane, which is the pane the address and
    ''' search boxes navigate. SplitBrowser_Load calls it to give that pane its first tab.
    ''' </summary>
    Public Function NewTab2()
        Dim aTab As New RadPageViewPage
        Dim theBrowser As New WebKitBrowser

        aTab.Controls.Add(theBrowser)
        aTab.Text = "Loading"

        theBrowser.Dock = DockStyle.Fill
        theBrowser.UseDefaultContextMenu = False
        theBrowser.UseCustomContextMenu = True
        WebPages2.Pages.Add(aTab)

        WebPages2.SelectedPage = aTab

        AddHandler theBrowser.DocumentCompleted, AddressOf DocumentCompleted
        AddHandler theBrowser.Navigating, AddressOf Navigating
        AddHandler theBrowser.CustomContextMenuManager.ShowContextMenu, AddressOf ContextShow
        AddHandler theBrowser.ProgressChanged, AddressOf ProgressChange
        AddHandler theBrowser.Error, AddressOf PageError
        AddHandler theBrowser.DangerousSiteDetected, AddressOf DangerousSite
        AddHandler theBrowser.DownloadBegin, AddressOf DownloadBegin
        AddHandler theBrowser.DocumentTitleChanged, AddressOf TitleChanged

        theBrowser.UserAgent = My.Settings.SUserAgent
        theBrowser.DocumentText = My.Resources.NGTab

        WebPages2.SelectedPage.Text = "New Tab"

        txtURL.Focus()
    End Function

    ''' <summary>
    ''' Opens a Downloader page in the left pane, whichever pane's browser started the download. It
    ''' fills the page's URL box and clicks its Add button in code, so the Downloader handles the
    ''' URL as if the user had entered it and pressed Add. DownloadBegin calls this after cancelling
    ''' the browser's own download.
    ''' </summary>
    Public Function ShowDownloader(ByVal URL As String)
        Dim D As New RadPageViewPage
        Dim DL As New Downloader


        D.Controls.Add(DL)
        DL.Dock = DockStyle.Fill
        D.Text = "Downloader"
        WebPages1.Pages.Add(D)
        WebPages1.SelectedPage = D
        DL.txtURL.Text = URL
        DL.btnAdd.PerformClick()
    End Function

    ''' <summary>
    ''' Uses the same page-hosting pattern as ShowDownloader, but with a Noter control in the left
    ''' pane; nothing is filled in or clicked.
    ''' </summary>
    Public Function ShowNoter()
        Dim D As New RadPageViewPage
        Dim DL As New Noter

        D.Controls.Add(DL)
        DL.Dock = DockStyle.Fill
        D.Text = "Noter"
        WebPages1.Pages.Add(D)
        WebPages1.SelectedPage = D
    End Function

    ''' <summary>
    ''' Returns whatever the ping of the host reports. There is no exception handling here, so any
    ''' exception the ping raises reaches the caller.
    ''' </summary>
    Public Function IsConnected() As Boolean
        Return My.Computer.Network.Ping("www.google.com")
    End Function

    ''' <summary>
    ''' Sends a HEAD request so that only headers are fetched. The result starts as True and is
    ''' cleared on any status other than 200 or on any exception. GetResponse throws a WebException
    ''' for error statuses such as 404, so those reach the catch, while a 204 No Content returns
    ''' normally but still gives False. Redirects are followed by default, so a 301 to a page
    ''' answering 200 counts as existing.
    ''' </summary>
    Private Function TargetUrlExists(ByVal strUrl As String) As Boolean
        TargetUrlExists = True

        Try
            Dim objReq As HttpWebRequest = HttpWebRequest.Create(strUrl)

            objReq.Method = "HEAD"

            Dim objRes As System.Net.HttpWebResponse = objReq.GetResponse

            If objRes.StatusCode <> Net.HttpStatusCode.OK Then
                TargetUrlExists = False
            End If
        Catch ex As Exception
            TargetUrlExists = False
        End Try
    End Function

    ''' <summary>
    ''' Picks the strip by the kind of element under the pointer, and any type not listed falls back
    ''' to CMSNormal. The menu item handlers further down read CMSNormal.Tag to find the browser to
    ''' act on.
    ''' </summary>
    Public Sub ContextShow(ByVal sender As Object, ByVal e As WebKit.ShowContextMenuEventArgs)
        Dim Menu As ContextMenuStrip

        If e.MenuType = WebKit.ContextMenuType.Image Then
            Menu = CMSImage
        ElseIf e.MenuType = WebKit.ContextMenuType.ImageLink Then
            Menu = CMSImageLink
        ElseIf e.MenuType = WebKit.ContextMenuType.Link Then
            Menu = CMSLink
        ElseIf e.MenuType = WebKit.ContextMenuType.InputField Then
            Menu = CMSInput
        Else
            Menu = CMSNormal
        End If

        ' Mono's Show leaves the menu's SourceControl empty, so the menu keeps its browser in Tag.
        Menu.Tag = sender
        Menu.Show(CType(sender, WebKit.WebKitBrowser), e.Location)
    End Sub

    ''' <summary>
    ''' Every browser in both panes shares this handler, so the address box shows the URL of
    ''' whichever browser finished last, not necessarily the selected tab. Built-in pages are
    ''' recognised by comparing the whole document text with the resource strings, and they get a
    ''' fixed caption and an empty address box. Any other page gets its title, absolute URL and
    ''' favicon. If a cast or the Url read fails, for example when Url is Nothing, only the address
    ''' box is cleared.
    ''' </summary>
    Private Sub DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs)
        Try
            ' The completion of any load ends the busy state, so the progress bar is hidden and
            ' the shared button goes back to Refresh.
            RadProgressBarElement1.Visible = False
            btnRefresh.Image = My.Resources.BtnRefresh
            btnRefresh.Text = "Refresh"
            If CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGTab Then
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = "New Tab"
                txtURL.Text = ""
            ElseIf CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGNoPage Then
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = "Aw, snap"
                txtURL.Text = ""
            ElseIf CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGNoIE Then
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = "Aw, snap"
                txtURL.Text = ""
            Else
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = CType(sender, WebKit.WebKitBrowser).DocumentTitle
                txtURL.Text = CType(sender, WebKit.WebKitBrowser).Url.AbsoluteUri
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Image = CType(sender, WebKit.WebKitBrowser).GetFavicon
            End If
        Catch
            txtURL.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' The agent is reset on every navigation so that all requests use the current setting. An
    ''' empty absolute URI reloads the start page and skips the busy display. Otherwise the shared
    ''' progress bar and button switch to their loading state until DocumentCompleted hides the bar
    ''' and restores the button.
    ''' </summary>
    Private Sub Navigating(ByVal sender As Object, ByVal e As WebKit.WebKitBrowserNavigatingEventArgs)
        CType(sender, WebKitBrowser).UserAgent = My.Settings.SUserAgent
        If e.Url.AbsoluteUri = "" Then
            CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGTab
        Else
            RadProgressBarElement1.Visible = True
            RadProgressBarElement1.Text = "Getting data from " & e.Url.AbsoluteUri
            btnRefresh.Image = My.Resources.BtnStop
            btnRefresh.Text = "Stop"
        End If
    End Sub

    ''' <summary>
    ''' Only sets the text of the message and shows nothing itself.
    ''' </summary>
    Private Sub PluginFail(ByVal sender As Object, ByVal e As WebKit.PluginFailedErrorEventArgs)
        MsgPluginFailed.ContentText = "Oops! " & e.ErrorDescription & "That's all we know for now. "
    End Sub

    ''' <summary>
    ''' Writes the percentage into the one progress bar that both panes share.
    ''' </summary>
    Private Sub ProgressChange(ByVal sender As Object, ByVal e As WebKit.ProgressChangesEventArgs)
        RadProgressBarElement1.Value1 = e.Percent
    End Sub

    ''' <summary>
    ''' Chooses by an exact match on the error text. A cancelled load sends the browser to
    ''' about:Blank, the offline message shows the no-connection page, and every other error shows
    ''' the no-page page. The built-in page then loads through DocumentCompleted, which recognises
    ''' it and keeps the "Aw, snap" caption. Exceptions are swallowed, and in that case the progress
    ''' bar can stay visible.
    ''' </summary>
    Private Sub PageError(ByVal sender As Object, ByVal e As WebKit.WebKitBrowserErrorEventArgs)
        Try
            If e.Description = "cancelled" Then
                CType(sender, WebKit.WebKitBrowser).Url = New Uri("about:Blank")

            ElseIf e.Description = "The Internet connection appears to be offline." Then
                CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGNoIE
                txtURL.Text = ""
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = "Aw, snap"

            Else
                CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGNoPage
                txtURL.Text = ""
                CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = "Aw, snap"

            End If
            RadProgressBarElement1.Visible = False

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the page with the warning resource and captions the tab. DocumentCompleted has no
    ''' case for this resource, so if a completion event follows, it treats the warning like an
    ''' ordinary page and uses its title and URL.
    ''' </summary>
    Private Sub DangerousSite(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, WebKit.WebKitBrowser).DocumentText = My.Resources.NGDangerous
        CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = "Oops"
    End Sub

    ''' <summary>
    ''' Cancels the browser's built-in download and hands the URL to a Downloader page instead.
    ''' </summary>
    Private Sub DownloadBegin(ByVal sender As Object, ByVal e As WebKit.FileDownloadBeginEventArgs)
        e.Download.cancel()
        ShowDownloader(e.Url)
    End Sub

    ''' <summary>
    ''' Keeps the tab caption in step with the page title while loading. DocumentCompleted and
    ''' SelectedPageChanged can later replace it with a fixed caption for built-in pages.
    ''' </summary>
    Private Sub TitleChanged(ByVal sender As Object, ByVal e As EventArgs)
        CType(CType(sender, WebKit.WebKitBrowser).Parent, RadPageViewPage).Text = CType(sender, WebKit.WebKitBrowser).DocumentTitle
    End Sub

    Private Sub btnAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        NewTab1()
    End Sub

    ''' <summary>
    ''' Moves the left pane back. If the selected page is a Downloader or Noter, casting its first
    ''' control to a browser throws and the catch makes the click do nothing. The same holds for the
    ''' other toolbar buttons and zoom sliders.
    ''' </summary>
    Private Sub btnBack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Try
            If CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).CanGoBack Then
                CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).GoBack()
            End If
        Catch

        End Try
    End Sub

    Private Sub btnForward1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        Try
            If CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).CanGoForward Then
                CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).GoForward()
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' The Refresh/Stop toggle state is read from btnRefresh, not from ButtonItem7 itself. The
    ''' right-pane handler, Navigating, DocumentCompleted and SelectedPageChanged also change
    ''' btnRefresh. Refresh reapplies the user agent first.
    ''' </summary>
    Private Sub btnRefresh1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        Try
            If btnRefresh.Text = "Refresh" Then
                btnRefresh.Text = "Stop"
                btnRefresh.Image = My.Resources.BtnStop
                CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).UserAgent = My.Settings.SUserAgent
                CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Refresh()
            Else
                btnRefresh.Text = "Refresh"
                btnRefresh.Image = My.Resources.BtnRefresh
                CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Stop()
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' SliderItem2 zooms the left pane. SelectedPageChanged writes the new tab's zoom back into
    ''' this slider, which can raise ValueChanged and reapply that same zoom.
    ''' </summary>
    Private Sub SliderItem2_ValueChanged(sender As Object, e As EventArgs) Handles SliderItem2.ValueChanged
        Try
            CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).SetPageZoom(SliderItem2.Value)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' btnDownloads.Click is also handled by btnDownloads_Click, so one click adds a Downloader
    ''' page to both panes.
    ''' </summary>
    Private Sub btnDownloads1_Click(sender As Object, e As EventArgs) Handles btnDownloads.Click
        Dim D As New RadPageViewPage
        Dim DL As New Downloader


        D.Controls.Add(DL)
        DL.Dock = DockStyle.Fill
        D.Text = "Downloader"
        WebPages1.Pages.Add(D)
        WebPages1.SelectedPage = D
    End Sub

    ''' <summary>
    ''' btnNoter.Click is also handled by btnNoter_Click, so one click adds a Noter page to both
    ''' panes.
    ''' </summary>
    Private Sub btnNoter1_Click(sender As Object, e As EventArgs) Handles btnNoter.Click
        Dim D As New RadPageViewPage
        Dim N As New Noter


        D.Controls.Add(N)
        N.Dock = DockStyle.Fill
        D.Text = "Noter"
        WebPages1.Pages.Add(D)
        WebPages1.SelectedPage = D
    End Sub

    ''' <summary>
    ''' Saves the document text the browser currently holds, not a fresh copy fetched from the
    ''' server.
    ''' </summary>
    Private Sub btnSavePage1_Click(sender As Object, e As EventArgs) Handles ButtonItem8.Click
        Try
            ' A cancelled dialog writes nothing. False overwrites rather than appends.
            If S.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            My.Computer.FileSystem.WriteAllText(S.FileName, CType(WebPages1.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentText, False)
        Catch

        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTab.Click
        NewTab2()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Try
            If CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).CanGoBack Then
                CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).GoBack()
            End If
        Catch

        End Try
    End Sub
    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        Try
            If CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).CanGoForward Then
                CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).GoForward()
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Right-pane counterpart of btnRefresh1_Click, using the same shared toggle state on
    ''' btnRefresh.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            If btnRefresh.Text = "Refresh" Then
                btnRefresh.Text = "Stop"
                btnRefresh.Image = My.Resources.BtnStop
                CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).UserAgent = My.Settings.SUserAgent
                CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Refresh()
            Else
                btnRefresh.Text = "Refresh"
                btnRefresh.Image = My.Resources.BtnRefresh
                CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Stop()
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' SliderItem1 zooms the right pane, which is the pairing SelectedPageChanged uses when it
    ''' restores zoom.
    ''' </summary>
    Private Sub SliderItem1_ValueChanged(sender As Object, e As EventArgs) Handles SliderItem1.ValueChanged
        Try
            CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).SetPageZoom(SliderItem1.Value)
        Catch

        End Try
    End Sub

    Private Sub btnDownloads_Click(sender As Object, e As EventArgs) Handles btnDownloads.Click
        Dim D As New RadPageViewPage
        Dim DL As New Downloader


        D.Controls.Add(DL)
        DL.Dock = DockStyle.Fill
        D.Text = "Downloader"
        WebPages2.Pages.Add(D)
        WebPages2.SelectedPage = D
    End Sub

    Private Sub btnNoter_Click(sender As Object, e As EventArgs) Handles btnNoter.Click
        Dim D As New RadPageViewPage
        Dim N As New Noter


        D.Controls.Add(N)
        N.Dock = DockStyle.Fill
        D.Text = "Noter"
        WebPages2.Pages.Add(D)
        WebPages2.SelectedPage = D
    End Sub

    Private Sub btnSavePage_Click(sender As Object, e As EventArgs) Handles btnSavePage.Click
        Try
            ' Same rules as the left-pane save: a cancelled dialog writes nothing, and an existing
            ' file is overwritten.
            If S.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            My.Computer.FileSystem.WriteAllText(S.FileName, CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentText, False)
        Catch

        End Try
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Toolbox.ShowDialog()
    End Sub
    ''' <summary>
    ''' Raising the options button's click reuses its handler, so both buttons open the same dialog.
    ''' </summary>
    Private Sub btnToolboxMore_Click(sender As Object, e As EventArgs) Handles btnToolboxMore.Click
        btnOptions.RaiseClick()
    End Sub
    ''' <summary>
    ''' Preselects the page before ShowDialog, which blocks until the dialog closes.
    ''' </summary>
    Private Sub BtnAbout_Click(sender As Object, e As EventArgs) Handles BtnAbout.Click
        Toolbox.RadPageView1.SelectedPage = Toolbox.RadPageViewPage5
        Toolbox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the window state, start position, location and size into settings. It then deletes
    ''' the Running folder under the temp directory with all its contents, and any failure, such as
    ''' the folder not existing, is ignored.
    ''' </summary>
    Private Sub SplitBrowser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.WindowState = Me.WindowState
        My.Settings.WindowStartPos = Me.StartPosition
        My.Settings.WindowLocation = Me.Location
        My.Settings.WindowSize = Me.Size
        Try
            My.Computer.FileSystem.DeleteDirectory(My.Computer.FileSystem.SpecialDirectories.Temp & "\Light\Running", FileIO.DeleteDirectoryOption.DeleteAllContents)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The form stays hidden while it is assembled. ToList takes a snapshot of MainBrowser's pages,
    ''' so the loop does not enumerate that collection while pages are added to WebPages1.
    ''' </summary>
    Private Sub SplitBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Hide()
        Dim fromForm As RadPageViewPage

        For Each fromForm In MainBrowser.WebPages.Pages.ToList()
            WebPages1.Pages.Add(fromForm)
        Next
        RadMessageBox.ThemeName = "Windows8"

        ' Index 0 builds the default agent from the running OS version. For any other index, the
        ' stored agent string is used unchanged.
        If My.Settings.SUserAgentIndex = 0 Then
            My.Settings.SUserAgent = "Mozilla/5.0 (Windows " & My.Computer.Info.OSVersion & ") AppleWebKit/7534.57.2.4 (KHTML, like Gecko) Light/6.1.6572.0 Chrome/27.0"

        End If
        ' The window takes MainBrowser's state, start position, location and size, so the split
        ' view appears where the single view was.
        Me.WindowState = MainBrowser.WindowState
        Me.StartPosition = MainBrowser.StartPosition
        Me.Location = MainBrowser.Location
        Me.Size = MainBrowser.Size
        WebPages1.Dock = DockStyle.Fill
        ' The added tabs fill the left pane, and the right pane starts with one new tab. The
        ' address box gets focus once the form is visible.
        NewTab2()
        Me.Show()
        txtURL.Focus()
        Console.WriteLine("Fuck Apple. Stop copying Modern UI.")

    End Sub

    ''' <summary>
    ''' Enter navigates the right pane's selected tab, and SuppressKeyPress stops the key from
    ''' reaching the text box.
    ''' </summary>
    Private Sub txtURL_KeyDown(sender As Object, e As KeyEventArgs) Handles txtURL.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Navigate(txtURL.Text)
        End If
    End Sub

    Private Sub txtURL_TextChanged(sender As Object, e As EventArgs) Handles txtURL.TextChanged
        Navigation = txtURL.Text
    End Sub

    ''' <summary>
    ''' Empty text does nothing. The query is percent-escaped before it is appended, so "a b&amp;c"
    ''' becomes "a%20b%26c" and the ampersand cannot start another query parameter. Like the address
    ''' box, it targets only the right pane.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If txtSearch.Text <> "" Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                CType(WebPages2.SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Navigate("www.google.com/search?q=" & Uri.EscapeDataString(txtSearch.Text))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detaches the first control, the browser or tool, from the closed page. Closing the last page
    ''' of either pane exits the application, even if the other pane still has tabs.
    ''' </summary>
    Private Sub WebPages_PageRemoved(sender As Object, e As RadPageViewEventArgs) Handles WebPages1.PageRemoved, WebPages2.PageRemoved
        e.Page.Controls.Remove(e.Page.Controls.Item(0))
        If CType(sender, RadPageView).Pages.Count = 0 Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Both panes share this handler. It rebuilds the caption, address, stop/refresh state and zoom
    ''' from the newly selected browser. The zoom goes to the slider of the pane that changed.
    ''' </summary>
    Private Sub WebPages_SelectedPageChanged(sender As Object, e As EventArgs) Handles WebPages1.SelectedPageChanged, WebPages2.SelectedPageChanged

        ' Built-in pages get fixed captions and leave the address box as it was, while other pages
        ' supply their title and absolute URL.
        Try
            If CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentText = My.Resources.NGTab Then
                CType(sender, RadPageView).SelectedPage.Text = "New Tab"
            ElseIf CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentText = My.Resources.NGNoPage Then
                CType(sender, RadPageView).SelectedPage.Text = "Oops"
            ElseIf CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentText = My.Resources.NGNoIE Then
                CType(sender, RadPageView).SelectedPage.Text = "Oops"
            Else
                CType(sender, RadPageView).SelectedPage.Text = CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).DocumentTitle
                txtURL.Text = CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).Url.AbsoluteUri
            End If
            ' IsBusy reflects whether the newly shown browser is still loading, so the shared
            ' button matches that tab rather than the previous one.
            If CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).IsBusy = True Then
                btnRefresh.Text = "Stop"
                btnRefresh.Tooltip = "Stop"
                btnRefresh.Image = My.Resources.BtnStop

            Else
                btnRefresh.Text = "Refresh"
                btnRefresh.Tooltip = "Refresh"
                btnRefresh.Image = My.Resources.BtnRefresh

            End If
            Dim slider = If(sender Is WebPages1, SliderItem2, SliderItem1)
            ' CInt rounds any fraction to the nearest whole number with ties going to even, so a
            ' zoom of 2.5 sets the slider to 2.
            slider.Value = CInt(CType(CType(sender, RadPageView).SelectedPage.Controls.Item(0), WebKit.WebKitBrowser).PageZoom)
        Catch
            ' Reached, for example, when the selected page holds a Downloader or Noter. The first
            ' cast fails, so the address box is cleared and the button and slider keep their
            ' previous state.
            txtURL.Text = ""
        End Try

    End Sub

    Private Sub CMSNormal_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMSNormal.Opening

    End Sub

    ''' <summary>
    ''' Back, Forward, Stop and Refresh on the menu act on the browser that ContextShow stored in
    ''' CMSNormal.Tag.
    ''' </summary>
    Private Sub BackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackToolStripMenuItem.Click
        If CType(CMSNormal.Tag, WebKit.WebKitBrowser).CanGoBack Then CType(CMSNormal.Tag, WebKit.WebKitBrowser).GoBack()
    End Sub

    Private Sub ForwardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForwardToolStripMenuItem.Click
        If CType(CMSNormal.Tag, WebKit.WebKitBrowser).CanGoForward Then CType(CMSNormal.Tag, WebKit.WebKitBrowser).GoForward()
    End Sub

    Private Sub InspectElementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InspectElementToolStripMenuItem.Click

    End Sub

    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopToolStripMenuItem.Click
        CType(CMSNormal.Tag, WebKit.WebKitBrowser).Stop()
    End Sub

    ''' <summary>
    ''' Reapplies the user agent before reloading, as the toolbar refresh does.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        CType(CMSNormal.Tag, WebKit.WebKitBrowser).UserAgent = My.Settings.SUserAgent
        CType(CMSNormal.Tag, WebKit.WebKitBrowser).Refresh()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click

    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click

    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click

    End Sub

    Private Sub GrammarCheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GrammarCheckToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Hides this form and shows MainBrowser.
    ''' </summary>
    Private Sub btnSplit_Click(sender As Object, e As EventArgs) Handles btnSplit.Click
        Me.Hide()
        MainBrowser.Show()
    End Sub
End Class
