Imports System.IO
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' The main window, the split screen, the window's geometry, the network and crashes.
''' </summary>
Public Class StartTests
    ' My.Forms belongs to the thread that asks, so it is asked on the forms' thread each time.
    Private ReadOnly Property Forms As Light.My.MyProject.MyForms
        Get
            Return Light.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub MainWindowOpensWithTheNewTabPageWhoseTabTakesTheTitleAndShowsTheMenu()
        Using server As New WebServer()
            Ui.Run(Sub()
                       ' An empty home page makes the first tab show the built-in NGTab resource,
                       ' which is compared exactly.
                       Light.My.MySettings.Default.SHomePage = ""
                       Forms.MainBrowser.Show()
                       Dim pages = Forms.MainBrowser.WebPages
                       Dim browser = CType(pages.SelectedPage.Controls(0), WebKit.WebKitBrowser)
                       Assert.Equal(1, pages.Pages.Count)
                       Assert.Equal("New Tab", pages.SelectedPage.Text)
                       Assert.Equal(Light.My.Resources.NGTab, browser.DocumentText)

                       browser.Navigate(server.Add("/a.html", "text/html", WebServer.Page("Page A")))
                       Ui.WaitFor(Function() pages.SelectedPage.Text = "Page A")
                       ' A right-click is expected to show SplitBrowser's CMSNormal menu with the
                       ' clicked browser in its Tag.
                       User.RightClick(browser)
                       Assert.True(Forms.SplitBrowser.CMSNormal.Visible)
                       Assert.Same(browser, Forms.SplitBrowser.CMSNormal.Tag)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SplitScreenTakesTheTabsAndReturns()
        Ui.Run(Sub()
                   Forms.MainBrowser.Show()
                   ' With two tabs in the main window, splitting moves both to the first pane and
                   ' leaves the main window empty, while the second pane gets one tab of its own.
                   Forms.MainBrowser.NewTab()
                   Forms.MainBrowser.btnSplit.RaiseClick()
                   Assert.False(Forms.MainBrowser.Visible)
                   Assert.True(Forms.SplitBrowser.Visible)
                   Assert.Equal(0, Forms.MainBrowser.WebPages.Pages.Count)
                   Assert.Equal(2, Forms.SplitBrowser.WebPages1.Pages.Count)
                   Assert.Equal(1, Forms.SplitBrowser.WebPages2.Pages.Count)

                   Forms.SplitBrowser.btnSplit.RaiseClick()
                   Assert.False(Forms.SplitBrowser.Visible)
                   Assert.True(Forms.MainBrowser.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheSplitScreenKeepsItsGeometryForTheNextStart()
        Ui.Run(Sub()
                   Dim main = Forms.MainBrowser
                   main.Show()
                   main.btnSplit.RaiseClick()
                   ' The geometry set here on the split window is what the next main window must
                   ' open with.
                   Forms.SplitBrowser.Location = New Drawing.Point(40, 30)
                   Forms.SplitBrowser.Size = New Drawing.Size(700, 500)
                   Forms.SplitBrowser.Close()
                   ' Closing the split window is expected to dispose the main window as well, and
                   ' the settings are read only after that.
                   Ui.WaitFor(Function() main.IsDisposed)
                   Assert.Equal(New Drawing.Size(700, 500), Light.My.MySettings.Default.WindowSize)

                   ' After the old form is disposed, the default instance hands back a new
                   ' MainBrowser.
                   Forms.MainBrowser.Show()
                   Assert.Equal(New Drawing.Point(40, 30), Forms.MainBrowser.Location)
                   Assert.Equal(New Drawing.Size(700, 500), Forms.MainBrowser.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub LosingTheNetworkShowsTheAlertAndItsReturnDoesNot()
        Ui.Run(Sub()
                   ' The handler is private, so it is called through reflection with a sender and
                   ' the event arguments, without changing the real network state.
                   Dim handler = GetType(Light.My.MyApplication).GetMethod("MyApplication_NetworkAvailabilityChanged", BindingFlags.Instance Or BindingFlags.NonPublic)
                   Dim alerts = Function() Application.OpenForms.Cast(Of Form)().Count(Function(f) f.Text = "Light" AndAlso User.Shown(f).Contains("The Internet connection was lost."))
                   ' True must show no lost-connection alert, and False must show exactly one.
                   handler.Invoke(Light.My.MyProject.Application, {Nothing, New Devices.NetworkAvailableEventArgs(True)})
                   Assert.Equal(0, alerts())
                   handler.Invoke(Light.My.MyProject.Application, {Nothing, New Devices.NetworkAvailableEventArgs(False)})
                   Assert.Equal(1, alerts())
               End Sub)
    End Sub

    <Fact>
    Public Sub ACrashWritesItsLogToTheDesktopAndSaysSo()
        Ui.Run(Sub()
                   Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                   ' Creating the folder first keeps GetFiles from throwing where no desktop
                   ' folder exists, and it does nothing when the folder is already there.
                   Directory.CreateDirectory(desktop)
                   ' The files already present are remembered so that only the log from this crash
                   ' is checked.
                   Dim before = Directory.GetFiles(desktop, "LightCrashLog*.txt")
                   ' The answer is set before the crash because the crash message box blocks.
                   Dim said = User.Answer("Light")
                   ' OnUnhandledException is not public on the application base class, so
                   ' reflection raises a crash without a real unhandled exception.
                   Dim raise = GetType(WindowsFormsApplicationBase).GetMethod("OnUnhandledException", BindingFlags.Instance Or BindingFlags.NonPublic)
                   raise.Invoke(Light.My.MyProject.Application, {New UnhandledExceptionEventArgs(False, New InvalidOperationException("boom"))})
                   Dim logs = Directory.GetFiles(desktop, "LightCrashLog*.txt").Except(before).ToList()
                   Assert.Single(logs)
                   Assert.Contains("InvalidOperationException: boom", File.ReadAllText(logs(0)))
                   File.Delete(logs(0))
                   Assert.Contains("Light has crashed", said())
               End Sub)
    End Sub
End Class
