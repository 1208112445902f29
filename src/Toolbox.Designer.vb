<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Toolbox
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
        Dim RadListViewDataItem1 As Telerik.WinControls.UI.ListViewDataItem = New Telerik.WinControls.UI.ListViewDataItem("Microsoft .NET Framework 4.0", New String() {"Microsoft .NET Framework 4.0", "Required"})
        Dim RadListViewDataItem2 As Telerik.WinControls.UI.ListViewDataItem = New Telerik.WinControls.UI.ListViewDataItem("Microsoft Visual C++ Redistributable 2008", New String() {"Microsoft Visual C++ Redistributable 2008", "Recommended"})
        Dim RadListViewDataItem3 As Telerik.WinControls.UI.ListViewDataItem = New Telerik.WinControls.UI.ListViewDataItem("Apple QuickTime", New String() {"Apple QuickTime", "Required for HTML5"})
        Dim ListViewDetailColumn1 As Telerik.WinControls.UI.ListViewDetailColumn = New Telerik.WinControls.UI.ListViewDetailColumn("Column 0", "Prerequisite Name")
        Dim ListViewDetailColumn2 As Telerik.WinControls.UI.ListViewDetailColumn = New Telerik.WinControls.UI.ListViewDetailColumn("Column 1", "Function")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Toolbox))
        Me.RadPageView1 = New Telerik.WinControls.UI.RadPageView()
        Me.RadPageViewPage1 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton()
        Me.RadCheckBox2 = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadCheckBox1 = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.txtUserAgent = New Telerik.WinControls.UI.RadTextBox()
        Me.RadDropDownButton1 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.uaLight = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.uaIE10 = New Telerik.WinControls.UI.RadMenuItem()
        Me.uaIE8 = New Telerik.WinControls.UI.RadMenuItem()
        Me.uaIE6 = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem2 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.uaAndroid = New Telerik.WinControls.UI.RadMenuItem()
        Me.uaBlackBerry = New Telerik.WinControls.UI.RadMenuItem()
        Me.uaNokia = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem3 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.uaChrome = New Telerik.WinControls.UI.RadMenuItem()
        Me.uaFirefox = New Telerik.WinControls.UI.RadMenuItem()
        Me.uaWWW = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtHomePage = New Telerik.WinControls.UI.RadTextBoxControl()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadPageViewPage2 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadDropDownButton2 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btnTabs = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnStack = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnOutlook = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnBackstage = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadPageViewPage3 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadCheckBox3 = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.RadPageViewPage4 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadButton5 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton4 = New Telerik.WinControls.UI.RadButton()
        Me.RadListView1 = New Telerik.WinControls.UI.RadListView()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.RadButton3 = New Telerik.WinControls.UI.RadButton()
        Me.RadPageViewPage5 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.RadButton6 = New Telerik.WinControls.UI.RadButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.R = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RadPageView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageView1.SuspendLayout()
        Me.RadPageViewPage1.SuspendLayout()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadCheckBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHomePage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageViewPage2.SuspendLayout()
        CType(Me.RadDropDownButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageViewPage3.SuspendLayout()
        CType(Me.RadCheckBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageViewPage4.SuspendLayout()
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageViewPage5.SuspendLayout()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadPageView1
        '
        Me.RadPageView1.Controls.Add(Me.RadPageViewPage1)
        Me.RadPageView1.Controls.Add(Me.RadPageViewPage2)
        Me.RadPageView1.Controls.Add(Me.RadPageViewPage3)
        Me.RadPageView1.Controls.Add(Me.RadPageViewPage4)
        Me.RadPageView1.Controls.Add(Me.RadPageViewPage5)
        Me.RadPageView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPageView1.Location = New System.Drawing.Point(0, 0)
        Me.RadPageView1.Name = "RadPageView1"
        Me.RadPageView1.SelectedPage = Me.RadPageViewPage1
        Me.RadPageView1.Size = New System.Drawing.Size(667, 448)
        Me.RadPageView1.TabIndex = 0
        Me.RadPageView1.ThemeName = "Windows8"
        Me.RadPageView1.ViewMode = Telerik.WinControls.UI.PageViewMode.Backstage
        '
        'RadPageViewPage1
        '
        Me.RadPageViewPage1.Controls.Add(Me.RadLabel10)
        Me.RadPageViewPage1.Controls.Add(Me.RadButton2)
        Me.RadPageViewPage1.Controls.Add(Me.RadCheckBox2)
        Me.RadPageViewPage1.Controls.Add(Me.RadCheckBox1)
        Me.RadPageViewPage1.Controls.Add(Me.RadLabel7)
        Me.RadPageViewPage1.Controls.Add(Me.txtUserAgent)
        Me.RadPageViewPage1.Controls.Add(Me.RadDropDownButton1)
        Me.RadPageViewPage1.Controls.Add(Me.RadLabel6)
        Me.RadPageViewPage1.Controls.Add(Me.txtHomePage)
        Me.RadPageViewPage1.Controls.Add(Me.RadLabel4)
        Me.RadPageViewPage1.Location = New System.Drawing.Point(204, 4)
        Me.RadPageViewPage1.Name = "RadPageViewPage1"
        Me.RadPageViewPage1.Size = New System.Drawing.Size(459, 440)
        Me.RadPageViewPage1.Text = "Everything else"
        '
        'RadLabel10
        '
        Me.RadLabel10.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel10.Location = New System.Drawing.Point(3, 178)
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.Size = New System.Drawing.Size(64, 24)
        Me.RadLabel10.TabIndex = 4
        Me.RadLabel10.Text = "Updates"
        Me.RadLabel10.ThemeName = "Windows8"
        '
        'RadButton2
        '
        Me.RadButton2.Enabled = False
        Me.RadButton2.Location = New System.Drawing.Point(92, 178)
        Me.RadButton2.Name = "RadButton2"
        Me.RadButton2.Size = New System.Drawing.Size(359, 24)
        Me.RadButton2.TabIndex = 10
        Me.RadButton2.Text = "Change Automatic Update settings"
        Me.RadButton2.ThemeName = "Windows8"
        '
        'RadCheckBox2
        '
        Me.RadCheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RadCheckBox2.Enabled = False
        Me.RadCheckBox2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadCheckBox2.Location = New System.Drawing.Point(3, 148)
        Me.RadCheckBox2.Name = "RadCheckBox2"
        Me.RadCheckBox2.Size = New System.Drawing.Size(146, 24)
        Me.RadCheckBox2.TabIndex = 9
        Me.RadCheckBox2.Text = "Use new tab page"
        Me.RadCheckBox2.ThemeName = "Windows8"
        Me.RadCheckBox2.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadCheckBox1
        '
        Me.RadCheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RadCheckBox1.Enabled = False
        Me.RadCheckBox1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadCheckBox1.Location = New System.Drawing.Point(3, 118)
        Me.RadCheckBox1.Name = "RadCheckBox1"
        Me.RadCheckBox1.Size = New System.Drawing.Size(259, 24)
        Me.RadCheckBox1.TabIndex = 8
        Me.RadCheckBox1.Text = "Check pages before opening them"
        Me.RadCheckBox1.ThemeName = "Windows8"
        Me.RadCheckBox1.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadLabel7
        '
        Me.RadLabel7.AutoSize = False
        Me.RadLabel7.Location = New System.Drawing.Point(3, 419)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(448, 18)
        Me.RadLabel7.TabIndex = 7
        Me.RadLabel7.Text = "<html><em>All the other settings any web browser should have.</em></html>"
        '
        'txtUserAgent
        '
        Me.txtUserAgent.AutoSize = False
        Me.txtUserAgent.Location = New System.Drawing.Point(92, 63)
        Me.txtUserAgent.Multiline = True
        Me.txtUserAgent.Name = "txtUserAgent"
        Me.txtUserAgent.Size = New System.Drawing.Size(358, 49)
        Me.txtUserAgent.TabIndex = 6
        Me.txtUserAgent.TabStop = False
        Me.txtUserAgent.ThemeName = "Windows8"
        '
        'RadDropDownButton1
        '
        Me.RadDropDownButton1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.uaLight, Me.RadMenuSeparatorItem1, Me.uaIE10, Me.uaIE8, Me.uaIE6, Me.RadMenuSeparatorItem2, Me.uaAndroid, Me.uaBlackBerry, Me.uaNokia, Me.RadMenuSeparatorItem3, Me.uaChrome, Me.uaFirefox, Me.uaWWW})
        Me.RadDropDownButton1.Location = New System.Drawing.Point(92, 33)
        Me.RadDropDownButton1.Name = "RadDropDownButton1"
        Me.RadDropDownButton1.Size = New System.Drawing.Size(358, 24)
        Me.RadDropDownButton1.TabIndex = 4
        Me.RadDropDownButton1.Text = "User Agent"
        Me.RadDropDownButton1.ThemeName = "Windows8"
        '
        'uaLight
        '
        Me.uaLight.AccessibleDescription = "Light"
        Me.uaLight.AccessibleName = "Light"
        Me.uaLight.Name = "uaLight"
        Me.uaLight.Text = "Light"
        Me.uaLight.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.AccessibleDescription = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.AccessibleName = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Text = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaIE10
        '
        Me.uaIE10.AccessibleDescription = "Internet Explorer 10"
        Me.uaIE10.AccessibleName = "Internet Explorer 10"
        Me.uaIE10.Name = "uaIE10"
        Me.uaIE10.Text = "Internet Explorer 10"
        Me.uaIE10.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaIE8
        '
        Me.uaIE8.AccessibleDescription = "Internet Explorer 8"
        Me.uaIE8.AccessibleName = "Internet Explorer 8"
        Me.uaIE8.Name = "uaIE8"
        Me.uaIE8.Text = "Internet Explorer 8"
        Me.uaIE8.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaIE6
        '
        Me.uaIE6.AccessibleDescription = "Internet Explorer 6"
        Me.uaIE6.AccessibleName = "Internet Explorer 6"
        Me.uaIE6.Name = "uaIE6"
        Me.uaIE6.Text = "Internet Explorer 6"
        Me.uaIE6.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadMenuSeparatorItem2
        '
        Me.RadMenuSeparatorItem2.AccessibleDescription = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.AccessibleName = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Name = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Text = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaAndroid
        '
        Me.uaAndroid.AccessibleDescription = "Android"
        Me.uaAndroid.AccessibleName = "Android"
        Me.uaAndroid.Name = "uaAndroid"
        Me.uaAndroid.Text = "Android"
        Me.uaAndroid.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaBlackBerry
        '
        Me.uaBlackBerry.AccessibleDescription = "BlackBerry"
        Me.uaBlackBerry.AccessibleName = "BlackBerry"
        Me.uaBlackBerry.Name = "uaBlackBerry"
        Me.uaBlackBerry.Text = "BlackBerry"
        Me.uaBlackBerry.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaNokia
        '
        Me.uaNokia.AccessibleDescription = "Nokia"
        Me.uaNokia.AccessibleName = "Nokia"
        Me.uaNokia.Name = "uaNokia"
        Me.uaNokia.Text = "Nokia"
        Me.uaNokia.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadMenuSeparatorItem3
        '
        Me.RadMenuSeparatorItem3.AccessibleDescription = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.AccessibleName = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.Name = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.Text = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaChrome
        '
        Me.uaChrome.AccessibleDescription = "Google Chrome"
        Me.uaChrome.AccessibleName = "Google Chrome"
        Me.uaChrome.Name = "uaChrome"
        Me.uaChrome.Text = "Google Chrome"
        Me.uaChrome.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaFirefox
        '
        Me.uaFirefox.AccessibleDescription = "Mozilla Firefox"
        Me.uaFirefox.AccessibleName = "Mozilla Firefox"
        Me.uaFirefox.Name = "uaFirefox"
        Me.uaFirefox.Text = "Mozilla Firefox"
        Me.uaFirefox.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'uaWWW
        '
        Me.uaWWW.AccessibleDescription = "WorldWideWeb"
        Me.uaWWW.AccessibleName = "WorldWideWeb"
        Me.uaWWW.Name = "uaWWW"
        Me.uaWWW.Text = "WorldWideWeb"
        Me.uaWWW.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLabel6
        '
        Me.RadLabel6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel6.Location = New System.Drawing.Point(3, 33)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(83, 24)
        Me.RadLabel6.TabIndex = 3
        Me.RadLabel6.Text = "User Agent"
        Me.RadLabel6.ThemeName = "Windows8"
        '
        'txtHomePage
        '
        Me.txtHomePage.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomePage.Location = New System.Drawing.Point(92, 3)
        Me.txtHomePage.Name = "txtHomePage"
        Me.txtHomePage.Size = New System.Drawing.Size(359, 24)
        Me.txtHomePage.TabIndex = 2
        Me.txtHomePage.ThemeName = "Windows8"
        '
        'RadLabel4
        '
        Me.RadLabel4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel4.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(83, 24)
        Me.RadLabel4.TabIndex = 1
        Me.RadLabel4.Text = "Homepage"
        Me.RadLabel4.ThemeName = "Windows8"
        '
        'RadPageViewPage2
        '
        Me.RadPageViewPage2.Controls.Add(Me.RadDropDownButton2)
        Me.RadPageViewPage2.Controls.Add(Me.RadLabel8)
        Me.RadPageViewPage2.Controls.Add(Me.RadLabel3)
        Me.RadPageViewPage2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadPageViewPage2.Location = New System.Drawing.Point(204, 4)
        Me.RadPageViewPage2.Name = "RadPageViewPage2"
        Me.RadPageViewPage2.Size = New System.Drawing.Size(459, 440)
        Me.RadPageViewPage2.Text = "Looks"
        '
        'RadDropDownButton2
        '
        Me.RadDropDownButton2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnTabs, Me.btnStack, Me.btnOutlook, Me.btnBackstage})
        Me.RadDropDownButton2.Location = New System.Drawing.Point(92, 3)
        Me.RadDropDownButton2.Name = "RadDropDownButton2"
        Me.RadDropDownButton2.Size = New System.Drawing.Size(359, 24)
        Me.RadDropDownButton2.TabIndex = 9
        Me.RadDropDownButton2.Text = "Tab Style"
        Me.RadDropDownButton2.ThemeName = "Windows8"
        '
        'btnTabs
        '
        Me.btnTabs.AccessibleDescription = "Tabs"
        Me.btnTabs.AccessibleName = "Tabs"
        Me.btnTabs.Name = "btnTabs"
        Me.btnTabs.Text = "Tabs"
        Me.btnTabs.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'btnStack
        '
        Me.btnStack.AccessibleDescription = "Stack"
        Me.btnStack.AccessibleName = "Stack"
        Me.btnStack.Name = "btnStack"
        Me.btnStack.Text = "Stack"
        Me.btnStack.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'btnOutlook
        '
        Me.btnOutlook.AccessibleDescription = "Outlook"
        Me.btnOutlook.AccessibleName = "Outlook"
        Me.btnOutlook.Name = "btnOutlook"
        Me.btnOutlook.Text = "Stack II"
        Me.btnOutlook.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'btnBackstage
        '
        Me.btnBackstage.AccessibleDescription = "Backstage"
        Me.btnBackstage.AccessibleName = "Backstage"
        Me.btnBackstage.Name = "btnBackstage"
        Me.btnBackstage.Text = "Backstage"
        Me.btnBackstage.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLabel8
        '
        Me.RadLabel8.AutoSize = False
        Me.RadLabel8.Location = New System.Drawing.Point(3, 419)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(448, 18)
        Me.RadLabel8.TabIndex = 8
        Me.RadLabel8.Text = "<html><em>Looks always matter. Always.</em></html>"
        '
        'RadLabel3
        '
        Me.RadLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel3.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(76, 24)
        Me.RadLabel3.TabIndex = 0
        Me.RadLabel3.Text = "Tabs Style"
        Me.RadLabel3.ThemeName = "Windows8"
        '
        'RadPageViewPage3
        '
        Me.RadPageViewPage3.Controls.Add(Me.RadCheckBox3)
        Me.RadPageViewPage3.Controls.Add(Me.RadLabel9)
        Me.RadPageViewPage3.Location = New System.Drawing.Point(204, 4)
        Me.RadPageViewPage3.Name = "RadPageViewPage3"
        Me.RadPageViewPage3.Size = New System.Drawing.Size(459, 440)
        Me.RadPageViewPage3.Text = "Privacy"
        '
        'RadCheckBox3
        '
        Me.RadCheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RadCheckBox3.Enabled = False
        Me.RadCheckBox3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadCheckBox3.Location = New System.Drawing.Point(3, 3)
        Me.RadCheckBox3.Name = "RadCheckBox3"
        Me.RadCheckBox3.Size = New System.Drawing.Size(132, 24)
        Me.RadCheckBox3.TabIndex = 9
        Me.RadCheckBox3.Text = "Incognito mode"
        Me.RadCheckBox3.ThemeName = "Windows8"
        Me.RadCheckBox3.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadLabel9
        '
        Me.RadLabel9.AutoSize = False
        Me.RadLabel9.Location = New System.Drawing.Point(3, 419)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(448, 18)
        Me.RadLabel9.TabIndex = 8
        Me.RadLabel9.Text = "<html><em>What secret are you keeping? *wink wink*</em></html>"
        '
        'RadPageViewPage4
        '
        Me.RadPageViewPage4.Controls.Add(Me.RadButton5)
        Me.RadPageViewPage4.Controls.Add(Me.RadButton4)
        Me.RadPageViewPage4.Controls.Add(Me.RadListView1)
        Me.RadPageViewPage4.Controls.Add(Me.RadLabel11)
        Me.RadPageViewPage4.Controls.Add(Me.RadButton3)
        Me.RadPageViewPage4.Location = New System.Drawing.Point(204, 4)
        Me.RadPageViewPage4.Name = "RadPageViewPage4"
        Me.RadPageViewPage4.Size = New System.Drawing.Size(459, 440)
        Me.RadPageViewPage4.Text = "If something's wrong"
        '
        'RadButton5
        '
        Me.RadButton5.Location = New System.Drawing.Point(3, 284)
        Me.RadButton5.Name = "RadButton5"
        Me.RadButton5.Size = New System.Drawing.Size(448, 24)
        Me.RadButton5.TabIndex = 14
        Me.RadButton5.Text = "Download and install Apple QuickTime"
        Me.RadButton5.ThemeName = "Windows8"
        '
        'RadButton4
        '
        Me.RadButton4.Location = New System.Drawing.Point(3, 254)
        Me.RadButton4.Name = "RadButton4"
        Me.RadButton4.Size = New System.Drawing.Size(448, 24)
        Me.RadButton4.TabIndex = 13
        Me.RadButton4.Text = "Download and install Microsoft Visual C++ Redistributable 2008"
        Me.RadButton4.ThemeName = "Windows8"
        '
        'RadListView1
        '
        ListViewDetailColumn1.HeaderText = "Prerequisite Name"
        ListViewDetailColumn1.Width = 335.0!
        ListViewDetailColumn2.HeaderText = "Function"
        ListViewDetailColumn2.Width = 113.0!
        Me.RadListView1.Columns.AddRange(New Telerik.WinControls.UI.ListViewDetailColumn() {ListViewDetailColumn1, ListViewDetailColumn2})
        Me.RadListView1.HorizontalScrollState = Telerik.WinControls.UI.ScrollState.AlwaysHide
        RadListViewDataItem1.Text = "Microsoft .NET Framework 4.0"
        RadListViewDataItem2.Text = "Microsoft Visual C++ Redistributable 2008"
        RadListViewDataItem3.Text = "Apple QuickTime"
        Me.RadListView1.Items.AddRange(New Telerik.WinControls.UI.ListViewDataItem() {RadListViewDataItem1, RadListViewDataItem2, RadListViewDataItem3})
        Me.RadListView1.ItemSpacing = -1
        Me.RadListView1.Location = New System.Drawing.Point(3, 8)
        Me.RadListView1.Name = "RadListView1"
        Me.RadListView1.Size = New System.Drawing.Size(448, 210)
        Me.RadListView1.TabIndex = 14
        Me.RadListView1.ThemeName = "Windows8"
        Me.RadListView1.ViewType = Telerik.WinControls.UI.ListViewType.DetailsView
        '
        'RadLabel11
        '
        Me.RadLabel11.AutoSize = False
        Me.RadLabel11.Location = New System.Drawing.Point(3, 419)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(448, 18)
        Me.RadLabel11.TabIndex = 13
        Me.RadLabel11.Text = "<html><em>Look, Bob! It's an error handler!</em></html>"
        '
        'RadButton3
        '
        Me.RadButton3.Enabled = False
        Me.RadButton3.Location = New System.Drawing.Point(3, 224)
        Me.RadButton3.Name = "RadButton3"
        Me.RadButton3.Size = New System.Drawing.Size(448, 24)
        Me.RadButton3.TabIndex = 12
        Me.RadButton3.Text = "Download and install .NET Framework 4.0"
        Me.RadButton3.ThemeName = "Windows8"
        '
        'RadPageViewPage5
        '
        Me.RadPageViewPage5.Controls.Add(Me.RadLabel12)
        Me.RadPageViewPage5.Controls.Add(Me.RadButton6)
        Me.RadPageViewPage5.Controls.Add(Me.PictureBox2)
        Me.RadPageViewPage5.Controls.Add(Me.RadLabel2)
        Me.RadPageViewPage5.Controls.Add(Me.RadLabel5)
        Me.RadPageViewPage5.Controls.Add(Me.RadLabel1)
        Me.RadPageViewPage5.Controls.Add(Me.PictureBox1)
        Me.RadPageViewPage5.Location = New System.Drawing.Point(204, 4)
        Me.RadPageViewPage5.Name = "RadPageViewPage5"
        Me.RadPageViewPage5.Size = New System.Drawing.Size(459, 440)
        Me.RadPageViewPage5.Text = "About"
        '
        'RadLabel12
        '
        Me.RadLabel12.AutoSize = False
        Me.RadLabel12.Location = New System.Drawing.Point(3, 33)
        Me.RadLabel12.Name = "RadLabel12"
        Me.RadLabel12.Size = New System.Drawing.Size(394, 211)
        Me.RadLabel12.TabIndex = 12
        Me.RadLabel12.Text = resources.GetString("RadLabel12.Text")
        Me.RadLabel12.ThemeName = "Windows8"
        '
        'RadButton6
        '
        Me.RadButton6.Enabled = False
        Me.RadButton6.Location = New System.Drawing.Point(330, 389)
        Me.RadButton6.Name = "RadButton6"
        Me.RadButton6.Size = New System.Drawing.Size(121, 24)
        Me.RadButton6.TabIndex = 11
        Me.RadButton6.Text = "Check for updates"
        Me.RadButton6.ThemeName = "Windows8"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.WebKit
        Me.PictureBox2.Location = New System.Drawing.Point(403, 87)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'RadLabel2
        '
        Me.RadLabel2.AutoSize = False
        Me.RadLabel2.Location = New System.Drawing.Point(3, 419)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(448, 18)
        Me.RadLabel2.TabIndex = 8
        Me.RadLabel2.Text = "<html><em><a href=""http://site.example/about"">http://site.example/about</a></em></html>"
        '
        'RadLabel5
        '
        Me.RadLabel5.AutoSize = False
        Me.RadLabel5.Location = New System.Drawing.Point(3, 250)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(448, 90)
        Me.RadLabel5.TabIndex = 5
        Me.RadLabel5.Text = resources.GetString("RadLabel5.Text")
        Me.RadLabel5.ThemeName = "Windows8"
        '
        'RadLabel1
        '
        Me.RadLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(126, 24)
        Me.RadLabel1.TabIndex = 2
        Me.RadLabel1.Text = "<html><span style=""font-size: 12pt"">Light 2014 (Final)</span></html>"
        Me.RadLabel1.ThemeName = "Windows8"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.NG48
        Me.PictureBox1.Location = New System.Drawing.Point(403, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Toolbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(667, 448)
        Me.Controls.Add(Me.RadPageView1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Toolbox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        CType(Me.RadPageView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageView1.ResumeLayout(False)
        Me.RadPageViewPage1.ResumeLayout(False)
        Me.RadPageViewPage1.PerformLayout()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadCheckBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadCheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserAgent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadDropDownButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHomePage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageViewPage2.ResumeLayout(False)
        Me.RadPageViewPage2.PerformLayout()
        CType(Me.RadDropDownButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageViewPage3.ResumeLayout(False)
        Me.RadPageViewPage3.PerformLayout()
        CType(Me.RadCheckBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageViewPage4.ResumeLayout(False)
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadListView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageViewPage5.ResumeLayout(False)
        Me.RadPageViewPage5.PerformLayout()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadPageView1 As Telerik.WinControls.UI.RadPageView
    Friend WithEvents RadPageViewPage1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadPageViewPage2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadPageViewPage3 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadPageViewPage5 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtHomePage As Telerik.WinControls.UI.RadTextBoxControl
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadDropDownButton1 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents uaLight As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem1 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents uaIE10 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents uaIE8 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents uaIE6 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem2 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents uaAndroid As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents uaBlackBerry As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents uaNokia As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem3 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents uaFirefox As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents uaChrome As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents uaWWW As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents txtUserAgent As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadCheckBox1 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadCheckBox2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPageViewPage4 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadListView1 As Telerik.WinControls.UI.RadListView
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadButton3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton5 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents R As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RadButton6 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadDropDownButton2 As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnTabs As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnStack As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnBackstage As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnOutlook As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadCheckBox3 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
End Class
