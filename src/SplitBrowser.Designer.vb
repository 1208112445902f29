<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplitBrowser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplitBrowser))
        Me.RadSplitContainer1 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel1 = New Telerik.WinControls.UI.SplitPanel()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.RadProgressBarElement1 = New Telerik.WinControls.UI.RadProgressBar()
        Me.WebPages1 = New Telerik.WinControls.UI.RadPageView()
        Me.SplitPanel2 = New Telerik.WinControls.UI.SplitPanel()
        Me.WarningBox2 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.RadProgressBar1 = New Telerik.WinControls.UI.RadProgressBar()
        Me.WebPages2 = New Telerik.WinControls.UI.RadPageView()
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.btnNewTab = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBack = New DevComponents.DotNetBar.ButtonItem()
        Me.btnForward = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRefresh = New DevComponents.DotNetBar.ButtonItem()
        Me.txtURL = New DevComponents.DotNetBar.TextBoxItem()
        Me.txtSearch = New DevComponents.DotNetBar.TextBoxItem()
        Me.btnToolboxMore = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSavePage = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.SliderItem2 = New DevComponents.DotNetBar.SliderItem()
        Me.SliderItem1 = New DevComponents.DotNetBar.SliderItem()
        Me.btnSplit = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDownloads = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNoter = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOptions = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnAbout = New DevComponents.DotNetBar.ButtonItem()
        Me.S = New System.Windows.Forms.SaveFileDialog()
        Me.CMSNormal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.InspectElementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSInput = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrammarCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSImageLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenLinkInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyLinkURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSImage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MsgPluginFailed = New Telerik.WinControls.UI.RadDesktopAlert(Me.components)
        CType(Me.RadSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadSplitContainer1.SuspendLayout()
        CType(Me.SplitPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel1.SuspendLayout()
        CType(Me.RadProgressBarElement1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebPages1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel2.SuspendLayout()
        CType(Me.RadProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebPages2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSNormal.SuspendLayout()
        Me.CMSInput.SuspendLayout()
        Me.CMSLink.SuspendLayout()
        Me.CMSImageLink.SuspendLayout()
        Me.CMSImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadSplitContainer1
        '
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel1)
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel2)
        Me.RadSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer1.Location = New System.Drawing.Point(0, 31)
        Me.RadSplitContainer1.Name = "RadSplitContainer1"
        '
        '
        '
        Me.RadSplitContainer1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.RadSplitContainer1.Size = New System.Drawing.Size(813, 541)
        Me.RadSplitContainer1.SplitterWidth = 2
        Me.RadSplitContainer1.TabIndex = 0
        Me.RadSplitContainer1.TabStop = False
        Me.RadSplitContainer1.ThemeName = "Windows8"
        '
        'SplitPanel1
        '
        Me.SplitPanel1.Controls.Add(Me.WarningBox1)
        Me.SplitPanel1.Controls.Add(Me.RadProgressBarElement1)
        Me.SplitPanel1.Controls.Add(Me.WebPages1)
        Me.SplitPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel1.Name = "SplitPanel1"
        '
        '
        '
        Me.SplitPanel1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel1.Size = New System.Drawing.Size(406, 541)
        Me.SplitPanel1.TabIndex = 0
        Me.SplitPanel1.TabStop = False
        Me.SplitPanel1.ThemeName = "Windows8"
        '
        'WarningBox1
        '
        Me.WarningBox1.BackColor = System.Drawing.Color.White
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WarningBox1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningBox1.ForeColor = System.Drawing.Color.Black
        Me.WarningBox1.Image = My.Resources.wall_brick
        Me.WarningBox1.Location = New System.Drawing.Point(0, 0)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsText = "Got it"
        Me.WarningBox1.Size = New System.Drawing.Size(406, 33)
        Me.WarningBox1.TabIndex = 9
        Me.WarningBox1.Text = "   Visiting this page may harm your computer"
        Me.WarningBox1.Visible = False
        '
        'RadProgressBarElement1
        '
        Me.RadProgressBarElement1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RadProgressBarElement1.Location = New System.Drawing.Point(0, 521)
        Me.RadProgressBarElement1.Name = "RadProgressBarElement1"
        Me.RadProgressBarElement1.Size = New System.Drawing.Size(406, 20)
        Me.RadProgressBarElement1.TabIndex = 8
        Me.RadProgressBarElement1.Text = "Welcome to Light"
        Me.RadProgressBarElement1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadProgressBarElement1.ThemeName = "Windows8"
        Me.RadProgressBarElement1.Visible = False
        '
        'WebPages1
        '
        Me.WebPages1.AllowDrop = True
        Me.WebPages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebPages1.Location = New System.Drawing.Point(0, 0)
        Me.WebPages1.Name = "WebPages1"
        Me.WebPages1.Size = New System.Drawing.Size(406, 541)
        Me.WebPages1.TabIndex = 0
        Me.WebPages1.ThemeName = "Windows8"
        CType(Me.WebPages1.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = Telerik.WinControls.UI.StripViewButtons.All
        CType(Me.WebPages1.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ItemFitMode = Telerik.WinControls.UI.StripViewItemFitMode.Shrink
        CType(Me.WebPages1.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ItemDragMode = Telerik.WinControls.UI.PageViewItemDragMode.Preview
        CType(Me.WebPages1.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ItemSpacing = 0
        '
        'SplitPanel2
        '
        Me.SplitPanel2.Controls.Add(Me.WarningBox2)
        Me.SplitPanel2.Controls.Add(Me.RadProgressBar1)
        Me.SplitPanel2.Controls.Add(Me.WebPages2)
        Me.SplitPanel2.Location = New System.Drawing.Point(408, 0)
        Me.SplitPanel2.Name = "SplitPanel2"
        '
        '
        '
        Me.SplitPanel2.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel2.Size = New System.Drawing.Size(405, 541)
        Me.SplitPanel2.TabIndex = 1
        Me.SplitPanel2.TabStop = False
        Me.SplitPanel2.ThemeName = "Windows8"
        '
        'WarningBox2
        '
        Me.WarningBox2.BackColor = System.Drawing.Color.White
        Me.WarningBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.WarningBox2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningBox2.ForeColor = System.Drawing.Color.Black
        Me.WarningBox2.Image = My.Resources.wall_brick
        Me.WarningBox2.Location = New System.Drawing.Point(0, 0)
        Me.WarningBox2.Name = "WarningBox2"
        Me.WarningBox2.OptionsText = "Got it"
        Me.WarningBox2.Size = New System.Drawing.Size(405, 33)
        Me.WarningBox2.TabIndex = 9
        Me.WarningBox2.Text = "   Visiting this page may harm your computer"
        Me.WarningBox2.Visible = False
        '
        'RadProgressBar1
        '
        Me.RadProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RadProgressBar1.Location = New System.Drawing.Point(0, 521)
        Me.RadProgressBar1.Name = "RadProgressBar1"
        Me.RadProgressBar1.Size = New System.Drawing.Size(405, 20)
        Me.RadProgressBar1.TabIndex = 8
        Me.RadProgressBar1.Text = "Welcome to Light"
        Me.RadProgressBar1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.RadProgressBar1.ThemeName = "Windows8"
        Me.RadProgressBar1.Visible = False
        '
        'WebPages2
        '
        Me.WebPages2.AllowDrop = True
        Me.WebPages2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebPages2.Location = New System.Drawing.Point(0, 0)
        Me.WebPages2.Name = "WebPages2"
        Me.WebPages2.Size = New System.Drawing.Size(405, 541)
        Me.WebPages2.TabIndex = 1
        Me.WebPages2.ThemeName = "Windows8"
        CType(Me.WebPages2.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = Telerik.WinControls.UI.StripViewButtons.All
        CType(Me.WebPages2.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ItemFitMode = Telerik.WinControls.UI.StripViewItemFitMode.Shrink
        CType(Me.WebPages2.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ItemDragMode = Telerik.WinControls.UI.PageViewItemDragMode.Preview
        CType(Me.WebPages2.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).ItemSpacing = 0
        '
        'Bar2
        '
        Me.Bar2.AntiAlias = True
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.DockedBorderStyle = CType(7, DevComponents.DotNetBar.eBorderType)
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.ButtonItem1, Me.ButtonItem4, Me.ButtonItem6, Me.ButtonItem7, Me.LabelItem2, Me.btnNewTab, Me.btnBack, Me.btnForward, Me.btnRefresh, Me.txtURL, Me.txtSearch, Me.btnToolboxMore})
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.RoundCorners = False
        Me.Bar2.Size = New System.Drawing.Size(813, 31)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.Bar2.TabIndex = 6
        Me.Bar2.TabStop = False
        '
        'LabelItem1
        '
        Me.LabelItem1.Image = My.Resources.One
        Me.LabelItem1.Name = "LabelItem1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Image = My.Resources.BtnNewTab
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "New Tab (2nd screen)"
        Me.ButtonItem1.Tooltip = "New Tab"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Image = My.Resources.BtnBack
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Back (2nd screen)"
        Me.ButtonItem4.Tooltip = "Back"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Image = My.Resources.BtnForward
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Forward (2nd screen)"
        Me.ButtonItem6.Tooltip = "Forward"
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Image = My.Resources.BtnRefresh
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Refresh (2nd screen)"
        Me.ButtonItem7.Tooltip = "Refresh"
        '
        'LabelItem2
        '
        Me.LabelItem2.Image = My.Resources.Two
        Me.LabelItem2.Name = "LabelItem2"
        '
        'btnNewTab
        '
        Me.btnNewTab.Image = My.Resources.BtnNewTab
        Me.btnNewTab.Name = "btnNewTab"
        Me.btnNewTab.Text = "New Tab (2nd screen)"
        Me.btnNewTab.Tooltip = "New Tab"
        '
        'btnBack
        '
        Me.btnBack.Image = My.Resources.BtnBack
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Text = "Back (2nd screen)"
        Me.btnBack.Tooltip = "Back"
        '
        'btnForward
        '
        Me.btnForward.Image = My.Resources.BtnForward
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Text = "Forward (2nd screen)"
        Me.btnForward.Tooltip = "Forward"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = My.Resources.BtnRefresh
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "Refresh (2nd screen)"
        Me.btnRefresh.Tooltip = "Refresh"
        '
        'txtURL
        '
        Me.txtURL.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Stretch = True
        Me.txtURL.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'txtSearch
        '
        Me.txtSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.TextBoxWidth = 125
        Me.txtSearch.WatermarkColor = System.Drawing.Color.Silver
        Me.txtSearch.WatermarkFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.WatermarkText = "Google Search"
        '
        'btnToolboxMore
        '
        Me.btnToolboxMore.Image = My.Resources.BtnToolbox
        Me.btnToolboxMore.Name = "btnToolboxMore"
        Me.btnToolboxMore.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem8, Me.btnSavePage, Me.ButtonItem2, Me.SliderItem2, Me.SliderItem1, Me.btnSplit, Me.ButtonItem3, Me.btnDownloads, Me.btnNoter, Me.ButtonItem5, Me.btnOptions, Me.BtnAbout})
        Me.btnToolboxMore.Text = "Toolbox"
        Me.btnToolboxMore.Tooltip = "Toolbox"
        '
        'ButtonItem8
        '
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.Text = "Save page (1st screen)"
        '
        'btnSavePage
        '
        Me.btnSavePage.Name = "btnSavePage"
        Me.btnSavePage.Text = "Save page (2nd screen)"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Enabled = False
        Me.ButtonItem2.Name = "ButtonItem2"
        '
        'SliderItem2
        '
        Me.SliderItem2.EnableMarkup = False
        Me.SliderItem2.LabelWidth = 60
        Me.SliderItem2.Maximum = 50
        Me.SliderItem2.Name = "SliderItem2"
        Me.SliderItem2.Text = "Zoom (1)"
        Me.SliderItem2.TrackMarker = False
        Me.SliderItem2.Value = 0
        '
        'SliderItem1
        '
        Me.SliderItem1.EnableMarkup = False
        Me.SliderItem1.LabelWidth = 60
        Me.SliderItem1.Maximum = 50
        Me.SliderItem1.Name = "SliderItem1"
        Me.SliderItem1.Text = "Zoom (2)"
        Me.SliderItem1.TrackMarker = False
        Me.SliderItem1.Value = 0
        '
        'btnSplit
        '
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Text = "Return to single screen"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Enabled = False
        Me.ButtonItem3.Name = "ButtonItem3"
        '
        'btnDownloads
        '
        Me.btnDownloads.Name = "btnDownloads"
        Me.btnDownloads.Text = "Downloader"
        '
        'btnNoter
        '
        Me.btnNoter.Name = "btnNoter"
        Me.btnNoter.Text = "Noter"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Enabled = False
        Me.ButtonItem5.Name = "ButtonItem5"
        '
        'btnOptions
        '
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Text = "Options"
        '
        'BtnAbout
        '
        Me.BtnAbout.Name = "BtnAbout"
        Me.BtnAbout.Text = "About"
        '
        'S
        '
        Me.S.Filter = "HTML Document|*.html|Text Document|*.txt|Everything else|*.*"
        Me.S.Title = "Light"
        '
        'CMSNormal
        '
        Me.CMSNormal.BackColor = System.Drawing.Color.White
        Me.CMSNormal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackToolStripMenuItem, Me.ForwardToolStripMenuItem, Me.StopToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.ToolStripSeparator1, Me.InspectElementToolStripMenuItem})
        Me.CMSNormal.Name = "ContextMenuStrip1"
        Me.CMSNormal.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSNormal.Size = New System.Drawing.Size(159, 120)
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.BackToolStripMenuItem.Text = "Back"
        '
        'ForwardToolStripMenuItem
        '
        Me.ForwardToolStripMenuItem.Name = "ForwardToolStripMenuItem"
        Me.ForwardToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ForwardToolStripMenuItem.Text = "Forward"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(155, 6)
        '
        'InspectElementToolStripMenuItem
        '
        Me.InspectElementToolStripMenuItem.Name = "InspectElementToolStripMenuItem"
        Me.InspectElementToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.InspectElementToolStripMenuItem.Text = "Inspect element"
        '
        'CMSInput
        '
        Me.CMSInput.BackColor = System.Drawing.Color.White
        Me.CMSInput.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripSeparator3, Me.ToolStripMenuItem10, Me.GrammarCheckToolStripMenuItem})
        Me.CMSInput.Name = "ContextMenuStrip1"
        Me.CMSInput.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSInput.Size = New System.Drawing.Size(159, 98)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(158, 22)
        Me.ToolStripMenuItem8.Text = "Copy"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(158, 22)
        Me.ToolStripMenuItem9.Text = "Paste"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(155, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(158, 22)
        Me.ToolStripMenuItem10.Text = "Spell check"
        '
        'GrammarCheckToolStripMenuItem
        '
        Me.GrammarCheckToolStripMenuItem.Name = "GrammarCheckToolStripMenuItem"
        Me.GrammarCheckToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.GrammarCheckToolStripMenuItem.Text = "Grammar check"
        '
        'CMSLink
        '
        Me.CMSLink.BackColor = System.Drawing.Color.White
        Me.CMSLink.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7})
        Me.CMSLink.Name = "ContextMenuStrip1"
        Me.CMSLink.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSLink.Size = New System.Drawing.Size(184, 70)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem5.Text = "Open link in new tab"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem6.Text = "Copy link URL"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem7.Text = "Open link"
        '
        'CMSImageLink
        '
        Me.CMSImageLink.BackColor = System.Drawing.Color.White
        Me.CMSImageLink.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenLinkInNewTabToolStripMenuItem, Me.CopyLinkURLToolStripMenuItem, Me.OpenLinkToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.CMSImageLink.Name = "ContextMenuStrip1"
        Me.CMSImageLink.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSImageLink.Size = New System.Drawing.Size(198, 120)
        '
        'OpenLinkInNewTabToolStripMenuItem
        '
        Me.OpenLinkInNewTabToolStripMenuItem.Name = "OpenLinkInNewTabToolStripMenuItem"
        Me.OpenLinkInNewTabToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.OpenLinkInNewTabToolStripMenuItem.Text = "Open link in new tab"
        '
        'CopyLinkURLToolStripMenuItem
        '
        Me.CopyLinkURLToolStripMenuItem.Name = "CopyLinkURLToolStripMenuItem"
        Me.CopyLinkURLToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CopyLinkURLToolStripMenuItem.Text = "Copy link URL"
        '
        'OpenLinkToolStripMenuItem
        '
        Me.OpenLinkToolStripMenuItem.Name = "OpenLinkToolStripMenuItem"
        Me.OpenLinkToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.OpenLinkToolStripMenuItem.Text = "Open link"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem3.Text = "Open image in new tab"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem4.Text = "Copy image"
        '
        'CMSImage
        '
        Me.CMSImage.BackColor = System.Drawing.Color.White
        Me.CMSImage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem1})
        Me.CMSImage.Name = "ContextMenuStrip1"
        Me.CMSImage.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSImage.Size = New System.Drawing.Size(198, 48)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem2.Text = "Open image in new tab"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem1.Text = "Copy image"
        '
        'MsgPluginFailed
        '
        Me.MsgPluginFailed.AutoCloseDelay = 5
        Me.MsgPluginFailed.CanMove = False
        Me.MsgPluginFailed.CaptionText = "Light"
        Me.MsgPluginFailed.ContentText = "Oops!  That's all we know for now. "
        Me.MsgPluginFailed.FadeAnimationFrames = 50
        Me.MsgPluginFailed.FadeAnimationSpeed = 1
        Me.MsgPluginFailed.FadeAnimationType = Telerik.WinControls.UI.FadeAnimationType.FadeOut
        Me.MsgPluginFailed.Opacity = 1.0!
        Me.MsgPluginFailed.PopupAnimationEasing = CType(18, Telerik.WinControls.RadEasingType)
        Me.MsgPluginFailed.PopupAnimationFrames = 25
        Me.MsgPluginFailed.ScreenPosition = CType(4, Telerik.WinControls.UI.AlertScreenPosition)
        Me.MsgPluginFailed.ShowOptionsButton = False
        Me.MsgPluginFailed.ShowPinButton = False
        Me.MsgPluginFailed.ThemeName = "Windows8"
        '
        'SplitBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 572)
        Me.Controls.Add(Me.RadSplitContainer1)
        Me.Controls.Add(Me.Bar2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SplitBrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Light - Split Browser (Alpha)"
        CType(Me.RadSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadSplitContainer1.ResumeLayout(False)
        CType(Me.SplitPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel1.ResumeLayout(False)
        CType(Me.RadProgressBarElement1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebPages1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel2.ResumeLayout(False)
        CType(Me.RadProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebPages2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSNormal.ResumeLayout(False)
        Me.CMSInput.ResumeLayout(False)
        Me.CMSLink.ResumeLayout(False)
        Me.CMSImageLink.ResumeLayout(False)
        Me.CMSImage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents WebPages1 As Telerik.WinControls.UI.RadPageView
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents WebPages2 As Telerik.WinControls.UI.RadPageView
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnNewTab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBack As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnForward As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRefresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtURL As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents txtSearch As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents btnToolboxMore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSavePage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItem1 As DevComponents.DotNetBar.SliderItem
    Friend WithEvents btnSplit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDownloads As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNoter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnAbout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents S As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RadProgressBarElement1 As Telerik.WinControls.UI.RadProgressBar
    Friend WithEvents RadProgressBar1 As Telerik.WinControls.UI.RadProgressBar
    Friend WithEvents CMSNormal As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InspectElementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSInput As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrammarCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSImageLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenLinkInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLinkURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSImage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MsgPluginFailed As Telerik.WinControls.UI.RadDesktopAlert
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItem2 As DevComponents.DotNetBar.SliderItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents WarningBox2 As DevComponents.DotNetBar.Controls.WarningBox

End Class
