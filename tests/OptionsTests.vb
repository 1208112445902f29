Imports Telerik.WinControls.UI

''' <summary>
''' The Options dialog.
''' </summary>
Public Class OptionsTests
    ''' <summary>
    ''' This is read on every use and never stored, because Ui.Run clears the default form instances
    ''' between tests.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Light.My.MyProject.MyForms
        Get
            Return Light.My.MyProject.Forms
        End Get
    End Property

    Private Shared Function Alerts(text As String) As Integer
        ' This counts the open forms captioned Light whose text, gathered from every nested
        ' control, contains the given text.
        Return Application.OpenForms.Cast(Of Form)().Count(Function(f) f.Text = "Light" AndAlso User.Shown(f).Contains(text))
    End Function

    <Fact>
    Public Sub TheToolboxButtonOpensOptionsAndAboutOpensOnItsPage()
        Ui.Run(Sub()
                   Dim split = Ui.Split()
                   Dim page As RadPageViewPage = Nothing
                   ' The handler is set before the click because the toolbox shows as a blocking
                   ' dialog, and the handler only closes it.
                   User.WhenOpen(Function(f) f Is Forms.Toolbox, Sub(f) f.Close())
                   split.btnToolboxMore.RaiseClick()
                   ' This records the page selected at the moment the toolbox shows, then closes
                   ' the toolbox.
                   User.WhenOpen(Function(f) f Is Forms.Toolbox, Sub(f)
                                                                    page = Forms.Toolbox.RadPageView1.SelectedPage
                                                                    f.Close()
                                                                End Sub)
                   split.BtnAbout.RaiseClick()
                   ' About must open the toolbox on RadPageViewPage5.
                   Assert.Same(Forms.Toolbox.RadPageViewPage5, page)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheHomePageTypedIsWhatTheNextStartOpens()
        Using server As New WebServer()
            Dim home = server.Add("/home.html", "text/html", WebServer.Page("Home"))
            Ui.Run(Sub()
                       Forms.Toolbox.Show()
                       Forms.Toolbox.txtHomePage.Text = home
                       ' Closing the options is expected to store the typed home page in the
                       ' settings.
                       Forms.Toolbox.Close()
                       Assert.Equal(home, Light.My.MySettings.Default.SHomePage)
                       ' A newly shown main window should load the stored home page, and its title
                       ' becomes the tab's title.
                       Forms.MainBrowser.Show()
                       Dim browser = CType(Forms.MainBrowser.WebPages.SelectedPage.Controls(0), WebKit.WebKitBrowser)
                       Ui.WaitFor(Function() browser.DocumentTitle = "Home")
                       ' The setting is reset so that later tests open the new tab page.
                       Light.My.MySettings.Default.SHomePage = ""
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub TheUserAgentChosenIsKeptAndSent()
        Using server As New WebServer()
            Dim a = server.Add("/a.html", "text/html", WebServer.Page("Page A"))
            Dim settings = Light.My.MySettings.Default
            Ui.Run(Sub()
                       Forms.Toolbox.Show()
                       Forms.Toolbox.txtUserAgent.Text = "Typed first"
                       ' Typing in the box is expected to select index 1, and clicking uaLight
                       ' selects 0.
                       Assert.Equal(1, settings.SUserAgentIndex)
                       Forms.Toolbox.uaLight.PerformClick()
                       Assert.Equal(0, settings.SUserAgentIndex)
                       Forms.Toolbox.uaFirefox.PerformClick()
                       Assert.Equal("Mozilla/5.0 (Macintosh; Intel Mac OS X 10.8; rv:24.0) Gecko/20100101 Firefox/24.0", settings.SUserAgent)
                       Forms.Toolbox.Close()

                       Dim split = Ui.Split()
                       User.Type(split.txtURL, a, Keys.Enter)
                       Ui.WaitFor(Function() split.WebPages2.SelectedPage.Text = "Page A")
                       ' Typing again after the page has loaded must change the agent that the
                       ' refresh sends.
                       Forms.Toolbox.txtUserAgent.Text = "Typed agent"
                       split.btnRefresh.RaiseClick()
                       ' The two requests are the first load with the preset agent and then the
                       ' refresh with the typed one, in that order.
                       Ui.WaitFor(Function() server.Requests.Count = 2)
                   End Sub)
            Assert.Equal({"/a.html " & "Mozilla/5.0 (Macintosh; Intel Mac OS X 10.8; rv:24.0) Gecko/20100101 Firefox/24.0", "/a.html Typed agent"}, server.Requests.ToArray())
            ' The default index is restored for later tests.
            settings.SUserAgentIndex = 0
        End Using
    End Sub

    <Fact>
    Public Sub TabStylesChangeTheMainWindowsTabs()
        Ui.Run(Sub()
                   Dim view = Forms.MainBrowser.WebPages
                   ' Each button sets its own view mode, and btnTabs goes back to Strip.
                   Forms.Toolbox.btnStack.PerformClick()
                   Assert.Equal(PageViewMode.Stack, view.ViewMode)
                   Forms.Toolbox.btnOutlook.PerformClick()
                   Assert.Equal(PageViewMode.Outlook, view.ViewMode)
                   Forms.Toolbox.btnBackstage.PerformClick()
                   Assert.Equal(PageViewMode.Backstage, view.ViewMode)
                   Forms.Toolbox.btnTabs.PerformClick()
                   Assert.Equal(PageViewMode.Strip, view.ViewMode)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAboutPageChecksForUpdatesAndOnlyANewerOneIsAnnounced()
        Using server As New WebServer()
            Dim settings = Light.My.MySettings.Default
            ' The update address points at the local server, which starts out serving 6.1.0.0.
            settings("UpdateAddress") = server.Add("/version", "text/plain", "6.1.0.0")
            Ui.Run(Sub()
                       Dim options = Forms.Toolbox
                       options.Show()
                       ' Selected again while the first check still runs.
                       For Each page In {options.RadPageViewPage5, options.RadPageViewPage1, options.RadPageViewPage5}
                           options.RadPageView1.SelectedPage = page
                       Next
                       For Each version In {"6.1.0.0", "9.0.0.0"}
                           ' Add stores by path, so adding /version again replaces the body that
                           ' the next check reads.
                           server.Add("/version", "text/plain", version)
                           ' Leaving page 5 and returning to it starts a fresh check against the
                           ' new body.
                           options.RadPageView1.SelectedPage = options.RadPageViewPage1
                           options.RadPageView1.SelectedPage = options.RadPageViewPage5
                           ' The test waits until RadButton6 is enabled and W no longer reports
                           ' IsBusy before the click, so each version's check finishes before the
                           ' next one starts.
                           Ui.WaitFor(Function() options.RadButton6.Enabled AndAlso Not Forms.MainBrowser.W.IsBusy)
                           options.RadButton6.PerformClick()
                       Next
                       Assert.Equal(1, Alerts("Update available for Light!"))
                   End Sub)
            ' The setting is pointed back at a placeholder address so later runs do not reach this
            ' server.
            settings("UpdateAddress") = "http://site.example/version"
        End Using
    End Sub

    <Fact>
    Public Sub TheLogoOpensTheEasterEgg()
        Ui.Run(Sub()
                   Forms.Toolbox.Show()
                   User.Click(Forms.Toolbox.PictureBox1)
                   Assert.True(Forms.EasterEgg.Visible)
               End Sub)
    End Sub
End Class
