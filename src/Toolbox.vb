' Lets the user edit browser settings that are kept in My.Settings, namely the home page and the
' user agent string, and applies layout and update choices to the MainBrowser form. The preset
' buttons only put a string into txtUserAgent. Its TextChanged handler then stores that string
' with an index flag, and Toolbox_Load reads the flag back. Other buttons change the view mode of
' MainBrowser.WebPages, open PreDL with a package name already filled in, or act on update-check
' values that were left in My.Settings.
Imports Telerik.WinControls.UI

Public Class Toolbox
    Private Sub Toolbox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When the index is 0, the text box keeps its designer text and the stored agent is
        ' rebuilt from the current OS version.
        If My.Settings.SUserAgentIndex = 0 Then
            My.Settings.SUserAgent = "Mozilla/5.0 (Windows " + My.Computer.Info.OSVersion + ") AppleWebKit/7534.57.2.4 (KHTML, like Gecko) Light/6.2.0.0 Chrome/27.0"
        Else
            ' Assigning Text raises txtUserAgent_TextChanged, which stores the same string back
            ' and resets SUserAgentIndex from it.
            txtUserAgent.Text = My.Settings.SUserAgent
        End If
        ' Assigning Text here also raises txtHomePage_TextChanged, which writes the same value
        ' back to SHomePage.
        txtHomePage.Text = My.Settings.SHomePage
    End Sub

    Private Sub RadPageView1_SelectedPageChanged(sender As Object, e As EventArgs) Handles RadPageView1.SelectedPageChanged
        ' The worker is started only when the About page has focus after the page changes, and
        ' not again while a check is still running.
        If RadPageViewPage5.Focused = True AndAlso Not MainBrowser.W.IsBusy Then
            MainBrowser.W.RunWorkerAsync()
        End If
    End Sub

    Private Sub txtHomePage_TextChanged(sender As Object, e As EventArgs) Handles txtHomePage.TextChanged
        ' The value is saved on every edit, so each keystroke, even an empty box, replaces the
        ' stored home page.
        My.Settings.SHomePage = txtHomePage.Text
    End Sub
    ''' <summary>
    ''' The preset handlers only set the text. Saving it is left to txtUserAgent_TextChanged.
    ''' </summary>
    Private Sub uaAndroid_Click(sender As Object, e As EventArgs) Handles uaAndroid.Click
        txtUserAgent.Text = "Mozilla/5.0 (Linux; U; Android 4.0.3; ko-kr; LG-L160L Build/IML74K) AppleWebkit/534.30 (KHTML, like Gecko) Version/4.0 Mobile Safari/534.30"
    End Sub

    Private Sub uaBlackBerry_Click(sender As Object, e As EventArgs) Handles uaBlackBerry.Click
        txtUserAgent.Text = "Mozilla/5.0 (BlackBerry; U; BlackBerry 9900; en) AppleWebKit/534.11+ (KHTML, like Gecko) Version/7.1.0.346 Mobile Safari/534.11+"
    End Sub

    Private Sub uaChrome_Click(sender As Object, e As EventArgs) Handles uaChrome.Click
        txtUserAgent.Text = "Mozilla/5.0 (Windows NT 6.1) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/28.0.1468.0 Safari/537.36"
    End Sub

    Private Sub uaFirefox_Click(sender As Object, e As EventArgs) Handles uaFirefox.Click
        txtUserAgent.Text = "Mozilla/5.0 (Macintosh; Intel Mac OS X 10.8; rv:24.0) Gecko/20100101 Firefox/24.0"
    End Sub

    Private Sub uaIE10_Click(sender As Object, e As EventArgs) Handles uaIE10.Click
        txtUserAgent.Text = "Mozilla/5.0 (compatible; MSIE 10.6; Windows NT 6.1; Trident/5.0; InfoPath.2; SLCC1; .NET CLR 3.0.4506.2152; .NET CLR 3.5.30729; .NET CLR 2.0.50727) 3gpp-gba UNTRUSTED/1.0"
    End Sub

    Private Sub uaIE6_Click(sender As Object, e As EventArgs) Handles uaIE6.Click
        txtUserAgent.Text = "Mozilla/4.0 (compatible; MSIE 6.1; Windows XP; .NET CLR 1.1.4322; .NET CLR 2.0.50727)"
    End Sub

    Private Sub uaIE8_Click(sender As Object, e As EventArgs) Handles uaIE8.Click
        txtUserAgent.Text = "Mozilla/5.0 (compatible; MSIE 8.0; Windows NT 6.1; Trident/4.0; GTB7.4; InfoPath.2; SV1; .NET CLR 3.3.69573; WOW64; en-US)"
    End Sub

    Private Sub uaLight_Click(sender As Object, e As EventArgs) Handles uaLight.Click
        txtUserAgent.Text = "Mozilla/5.0 (Windows " + My.Computer.Info.OSVersion + ") AppleWebKit/7534.57.2.4 (KHTML, like Gecko) Light/6.1.6572.0 Chrome/27.0"
    End Sub

    Private Sub uaNokia_Click(sender As Object, e As EventArgs) Handles uaNokia.Click
        txtUserAgent.Text = "NokiaN97i/SymbianOS/9.1 Series60/3.0"
    End Sub

    Private Sub uaWWW_Click(sender As Object, e As EventArgs) Handles uaWWW.Click
        txtUserAgent.Text = "WorldWideWeb (NEXT)"
    End Sub

    Private Sub txtUserAgent_TextChanged(sender As Object, e As EventArgs) Handles txtUserAgent.TextChanged
        ' The index becomes 0 only on an exact match with the uaLight preset built from the
        ' current OS version. Any other text, including an edited copy of it, gives 1. Both
        ' branches store the text.
        If txtUserAgent.Text = "Mozilla/5.0 (Windows " + My.Computer.Info.OSVersion + ") AppleWebKit/7534.57.2.4 (KHTML, like Gecko) Light/6.1.6572.0 Chrome/27.0" Then
            My.Settings.SUserAgent = txtUserAgent.Text
            My.Settings.SUserAgentIndex = 0
        Else
            My.Settings.SUserAgent = txtUserAgent.Text
            My.Settings.SUserAgentIndex = 1
        End If
    End Sub

    Private Sub btnTabs_Click(sender As Object, e As EventArgs) Handles btnTabs.Click
        ' Each layout button sets only the ViewMode of MainBrowser.WebPages, and the pages it
        ' already holds remain.
        MainBrowser.WebPages.ViewMode = PageViewMode.Strip
    End Sub

    Private Sub btnStack_Click(sender As Object, e As EventArgs) Handles btnStack.Click
        MainBrowser.WebPages.ViewMode = PageViewMode.Stack
    End Sub

    Private Sub btnOutlook_Click(sender As Object, e As EventArgs) Handles btnOutlook.Click
        MainBrowser.WebPages.ViewMode = PageViewMode.Outlook
    End Sub

    Private Sub btnBackstage_Click(sender As Object, e As EventArgs) Handles btnBackstage.Click
        MainBrowser.WebPages.ViewMode = PageViewMode.Backstage
    End Sub

    Private Sub RadButton5_Click(sender As Object, e As EventArgs) Handles RadButton5.Click
        ' The name is set before ShowDialog so the dialog opens with it filled in. ShowDialog
        ' blocks until PreDL closes.
        PreDL.txtPreName.Text = "Apple QuickTime"
        PreDL.ShowDialog()
    End Sub

    Private Sub RadButton4_Click(sender As Object, e As EventArgs) Handles RadButton4.Click
        PreDL.txtPreName.Text = "Microsoft Visual C++ Redistributable 2008"
        PreDL.ShowDialog()
    End Sub

    Private Sub RadButton6_Click(sender As Object, e As EventArgs) Handles RadButton6.Click
        ' This does something only after a check has set SUCheckCompleted. The alert is shown only
        ' when VerOnline compares greater than VerCurrent, and equal versions show nothing.
        If My.Settings.SUCheckCompleted = True Then
            If My.Settings.VerOnline > My.Settings.VerCurrent Then
                MainBrowser.MsgUpdateAlert.ContentText = "Update available for Light!"
                MainBrowser.MsgUpdateAlert.Show()
            ElseIf My.Settings.VerOnline = My.Settings.VerCurrent Then
            End If
            ' Clearing the flags means that a second click with no new completed check skips the
            ' whole block.
            My.Settings.VerOnline = ""
            My.Settings.SUCheckCompleted = False
        ElseIf My.Settings.SUCheckCompleted = False Then
        End If
        ' R.Enabled is set to False whichever branch ran.
        R.Enabled = False
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Show opens EasterEgg without blocking, so this form stays usable.
        EasterEgg.Show()
    End Sub
End Class
