Imports Telerik.WinControls.UI
Imports WebKit

''' <summary>
''' The main window: one pane of tabs. The split button hands its tabs to SplitBrowser.
''' </summary>
Public Class MainBrowser
    Public Sub NewTab()
        Dim aTab As New RadPageViewPage
        Dim theBrowser As New WebKitBrowser

        aTab.Controls.Add(theBrowser)
        theBrowser.Dock = DockStyle.Fill
        theBrowser.UseDefaultContextMenu = False
        theBrowser.UseCustomContextMenu = True
        ' SplitBrowser's menu, asked of its form when the menu is wanted, not when the tab is made.
        AddHandler theBrowser.CustomContextMenuManager.ShowContextMenu, Sub(sender, e) SplitBrowser.ContextShow(sender, e)
        AddHandler theBrowser.DocumentTitleChanged, Sub(sender, e) aTab.Text = theBrowser.DocumentTitle
        theBrowser.UserAgent = My.Settings.SUserAgent
        theBrowser.DocumentText = My.Resources.NGTab
        aTab.Text = "New Tab"
        WebPages.Pages.Add(aTab)
        WebPages.SelectedPage = aTab
    End Sub

    ''' <summary>
    ''' Opens with the geometry that SplitBrowser saved, and the home page when one is set.
    ''' </summary>
    Private Sub MainBrowser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = My.Settings.WindowStartPos
        Me.Location = My.Settings.WindowLocation
        Me.Size = My.Settings.WindowSize
        Me.WindowState = My.Settings.WindowState
        NewTab()
        If My.Settings.SHomePage <> "" Then
            CType(WebPages.SelectedPage.Controls.Item(0), WebKitBrowser).Navigate(My.Settings.SHomePage)
        End If
    End Sub

    ''' <summary>
    ''' The counterpart of SplitBrowser.btnSplit_Click. The main window stays hidden behind the split
    ''' screen, so closing SplitBrowser ends the program.
    ''' </summary>
    Private Sub btnSplit_Click(sender As Object, e As EventArgs) Handles btnSplit.Click
        Me.Hide()
        RemoveHandler SplitBrowser.FormClosed, AddressOf SplitBrowser_FormClosed
        AddHandler SplitBrowser.FormClosed, AddressOf SplitBrowser_FormClosed
        SplitBrowser.Show()
    End Sub

    Private Sub SplitBrowser_FormClosed(sender As Object, e As FormClosedEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the newest version from the update address. A failed read leaves SUCheckCompleted False.
    ''' </summary>
    Private Sub W_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles W.DoWork
        Using client As New Net.WebClient
            My.Settings.VerOnline = client.DownloadString(My.Settings.UpdateAddress).Trim()
        End Using
        My.Settings.SUCheckCompleted = True
    End Sub

    Private Sub W_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles W.RunWorkerCompleted
        Toolbox.RadButton6.Enabled = True
    End Sub
End Class
