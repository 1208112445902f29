Imports System.IO
Imports Telerik.WinControls.UI
Imports WebKit

''' <summary>
''' Browsing in the split screen, opened from the main window as the user opens it.
''' </summary>
Public Class BrowsingTests
    ''' <summary>
    ''' The cast expects each tab page to hold its browser as its first control, and every test
    ''' reaches a pane's browser this way. A page whose first control is something else makes it
    ''' throw.
    ''' </summary>
    Private Shared Function Browser(view As RadPageView) As WebKitBrowser
        Return CType(view.SelectedPage.Controls(0), WebKitBrowser)
    End Function

    ''' <summary>Types the address, presses Enter and waits for the right pane's tab to take the title.</summary>
    Private Shared Sub Go(split As SplitBrowser, address As String, title As String)
        User.Type(split.txtURL, address, Keys.Enter)
        Ui.WaitFor(Function() split.WebPages2.SelectedPage.Text = title)
    End Sub

    ''' <summary>Loads the address in the left pane, where the main window's tabs went.</summary>
    Private Shared Sub Load(left As WebKitBrowser, address As String, title As String)
        left.Navigate(address)
        Ui.WaitFor(Function() left.DocumentTitle = title)
    End Sub

    <Fact>
    Public Sub NewTabsOpenInEachPane()
        ' The counts of two assume that each pane starts with one tab. One click on ButtonItem1
        ' and one on btnNewTab should each add a tab. The left pane's new tab is expected to hold
        ' the NGTab resource as its text, while the right pane's new tab only takes the caption
        ' "New Tab".
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   split.ButtonItem1.RaiseClick()
                   split.btnNewTab.RaiseClick()
                   Assert.Equal(2, split.WebPages1.Pages.Count)
                   Assert.Equal(2, split.WebPages2.Pages.Count)
                   Assert.Equal(Light.My.Resources.NGTab, Browser(split.WebPages1).DocumentText)
                   Assert.Equal("New Tab", split.WebPages2.SelectedPage.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnAddressLoadsInTheRightPaneWithProgress()
        Using server As New WebServer()
            Dim address = server.Add("/a.html", "text/html", WebServer.Page("Page A"))
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       User.Type(split.txtURL, address.Substring("http://".Length), Keys.Enter)
                       Assert.Equal("Getting data from " & address, split.RadProgressBarElement1.Text)
                       Assert.True(split.RadProgressBarElement1.Visible)
                       Assert.Equal("Stop", split.btnRefresh.Text)
                       Ui.WaitFor(Function() split.WebPages2.SelectedPage.Text = "Page A")
                       Assert.Equal(address, split.txtURL.Text)
                       Assert.Equal("Refresh", split.btnRefresh.Text)
                       Assert.False(split.RadProgressBarElement1.Visible)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SearchLoadsTheEscapedTextAndIgnoresNoText()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   ' An empty search is expected to start no load, so the progress bar stays
                   ' hidden.
                   User.Type(split.txtSearch, "", Keys.Enter)
                   Assert.False(split.RadProgressBarElement1.Visible)
                   ' The expected query escapes the space as %20 and the ampersand as %26, so the
                   ' ampersand can't end the q parameter early.
                   User.Type(split.txtSearch, "a b&c", Keys.Enter)
                   Assert.Equal("Getting data from http://www.google.com/search?q=a%20b%26c", split.RadProgressBarElement1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackAndForwardFromTheBarAndTheMenu()
        Using server As New WebServer()
            Dim a = server.Add("/a.html", "text/html", WebServer.Page("Page A"))
            Dim b = server.Add("/b.html", "text/html", WebServer.Page("Page B"))
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       Go(split, a, "Page A")
                       Go(split, b, "Page B")
                       ' After the two loads, the right pane's history holds a and then b. Back
                       ' and forward should move between them, and the address box should follow
                       ' each move.
                       split.btnBack.RaiseClick()
                       Ui.WaitFor(Function() split.txtURL.Text = a)
                       split.btnForward.RaiseClick()
                       Ui.WaitFor(Function() split.txtURL.Text = b)
                       ' Each menu click comes after a right click on the right pane's browser,
                       ' which is the browser the menu items are expected to act on.
                       User.RightClick(Browser(split.WebPages2))
                       split.BackToolStripMenuItem.PerformClick()
                       Ui.WaitFor(Function() Browser(split.WebPages2).Url.AbsoluteUri = a)
                       User.RightClick(Browser(split.WebPages2))
                       split.ForwardToolStripMenuItem.PerformClick()
                       Ui.WaitFor(Function() Browser(split.WebPages2).Url.AbsoluteUri = b)

                       ' The left pane keeps its own history. ButtonItem4 is expected to take it
                       ' back to Page A, and ButtonItem6 to take it forward to Page B.
                       Dim left = Browser(split.WebPages1)
                       Load(left, a, "Page A")
                       Load(left, b, "Page B")
                       split.ButtonItem4.RaiseClick()
                       Ui.WaitFor(Function() left.DocumentTitle = "Page A")
                       split.ButtonItem6.RaiseClick()
                       Ui.WaitFor(Function() left.DocumentTitle = "Page B")
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshLoadsAgainAndStopLeavesABlankPage()
        Using server As New WebServer()
            Dim a = server.Add("/a.html", "text/html", WebServer.Page("Page A"))
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       Dim right = Browser(split.WebPages2)
                       Go(split, a, "Page A")
                       split.btnRefresh.RaiseClick()
                       ' Waiting for the caption as well as the request count makes sure the
                       ' refresh has finished. Only then does the menu's Refresh make the third
                       ' request.
                       Ui.WaitFor(Function() server.Requests.Count = 2 AndAlso split.btnRefresh.Text = "Refresh")
                       User.RightClick(right)
                       split.RefreshToolStripMenuItem.PerformClick()
                       Ui.WaitFor(Function() server.Requests.Count = 3 AndAlso Not right.IsBusy)

                       ' The test expects the typed load to still be running when btnRefresh is
                       ' clicked. The button then reads Stop, so the click stops the load rather
                       ' than reloading.
                       server.Hold = True
                       User.Type(split.txtURL, a, Keys.Enter)
                       split.btnRefresh.RaiseClick()
                       ' In the stub, an aborted request ends in a RequestCanceled WebException,
                       ' which it reports as an Error with the text "cancelled". The window is
                       ' expected to answer that by showing about:blank with empty DocumentText.
                       Ui.WaitFor(Function() right.Url.AbsoluteUri = "about:blank")
                       Assert.Equal("", right.DocumentText)

                       User.Type(split.txtURL, a, Keys.Enter)
                       User.RightClick(right)
                       split.StopToolStripMenuItem.PerformClick()
                       Ui.WaitFor(Function() right.Url.AbsoluteUri = "about:blank")

                       ' The count is read only after the left pane's load has finished. A rise
                       ' past it then shows that ButtonItem7 made a new request, whatever the
                       ' stopped loads left behind.
                       server.Hold = False
                       Dim left = Browser(split.WebPages1)
                       Load(left, a, "Page A")
                       ' The stopped loads may or may not have reached the server.
                       Dim asked = server.Requests.Count
                       split.ButtonItem7.RaiseClick()
                       Ui.WaitFor(Function() server.Requests.Count > asked)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomFollowsEachPanesSlider()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   ' SliderItem1 is expected to zoom the right pane and SliderItem2 the left pane.
                   ' PageZoom takes the slider value as it stands, 20 or 30, not a fraction. In
                   ' the stub the font becomes 9 times that value.
                   User.Slide(split.SliderItem1, 20)
                   User.Slide(split.SliderItem2, 30)
                   Assert.Equal(20, Browser(split.WebPages2).PageZoom)
                   Assert.Equal(30, Browser(split.WebPages1).PageZoom)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavePageWritesThePagesTextToTheChosenFile()
        Using server As New WebServer()
            Dim a = server.Add("/a.html", "text/html", WebServer.Page("Page A"))
            ' Fresh GUID names keep the two files apart from each other and from anything already
            ' in the temp folder.
            Dim rightFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".html")
            Dim leftFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".html")
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       Go(split, a, "Page A")
                       ' ChooseFile sets the file that the next save will get. The last save is
                       ' given Nothing, and the check after Ui.Run shows that this save must leave
                       ' rightFile as the first save wrote it.
                       User.ChooseFile(split.S, rightFile)
                       split.btnSavePage.RaiseClick()
                       User.ChooseFile(split.S, leftFile)
                       split.ButtonItem8.RaiseClick()
                       User.ChooseFile(split.S, Nothing)
                       split.btnSavePage.RaiseClick()
                   End Sub)
            ' The right pane saves the fetched HTML unchanged. The left pane saves the NGTab text
            ' of its new tab page.
            Assert.Equal(WebServer.Page("Page A"), File.ReadAllText(rightFile))
            Assert.Equal(Light.My.Resources.NGTab, File.ReadAllText(leftFile))
        End Using
    End Sub

    <Fact>
    Public Sub FailedLoadsShowTheBuiltInPages()
        Using server As New WebServer()
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       Dim right = Browser(split.WebPages2)
                       ' The server was given no page for this address. The failed load is
                       ' expected to show the NGNoPage resource and give the tab the caption "Aw,
                       ' snap".
                       User.Type(split.txtURL, "http://127.0.0.1:" & server.Port & "/missing.html", Keys.Enter)
                       Ui.WaitFor(Function() right.DocumentText = Light.My.Resources.NGNoPage)
                       Assert.Equal("Aw, snap", split.WebPages2.SelectedPage.Text)
                       ' Once the server is disposed, the next load is expected to fail to
                       ' connect. The stub reports that as its offline message, and the window
                       ' should then show NGNoIE and empty the address box. The Using block
                       ' disposes the server again at the end.
                       server.Dispose()
                       User.Type(split.txtURL, "http://127.0.0.1:" & server.Port & "/a.html", Keys.Enter)
                       Ui.WaitFor(Function() right.DocumentText = Light.My.Resources.NGNoIE)
                       Assert.Equal("", split.txtURL.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingTabsFollowsTheSelectedTab()
        Using server As New WebServer()
            Dim a = server.Add("/a.html", "text/html", WebServer.Page("Page A"))
            Ui.Run(Sub()
                       Dim split = Ui.Split()
                       ' The first page is kept so it can be selected again. Opening a new tab
                       ' empties the address box. Going back to the first tab must restore its
                       ' address, title, Refresh caption and slider value, so the window has to
                       ' keep this state for each tab.
                       Dim first = split.WebPages2.SelectedPage
                       Go(split, a, "Page A")
                       User.Slide(split.SliderItem1, 10)
                       split.btnNewTab.RaiseClick()
                       Assert.Equal("", split.txtURL.Text)
                       split.WebPages2.SelectedPage = first
                       Assert.Equal(a, split.txtURL.Text)
                       Assert.Equal("Page A", first.Text)
                       Assert.Equal("Refresh", split.btnRefresh.Text)
                       Assert.Equal(10, split.SliderItem1.Value)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingATabRemovesItAndItsBrowser()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   split.btnNewTab.RaiseClick()
                   Dim page = split.WebPages2.SelectedPage
                   ' Closing the tab must also take its browser off the page, not just remove the
                   ' page from the pane.
                   User.ClosePage(page)
                   Assert.Equal(1, split.WebPages2.Pages.Count)
                   Assert.Empty(page.Controls)
               End Sub)
    End Sub

    <Fact>
    Public Sub ARightClickShowsTheMenuForThatBrowser()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   ' The stub raises ShowContextMenu from the right mouse button only while
                   ' UseCustomContextMenu is set. The window is expected to show CMSNormal and put
                   ' the clicked browser in its Tag.
                   User.RightClick(Browser(split.WebPages2))
                   Assert.True(split.CMSNormal.Visible)
                   Assert.Same(Browser(split.WebPages2), split.CMSNormal.Tag)
               End Sub)
    End Sub
End Class
