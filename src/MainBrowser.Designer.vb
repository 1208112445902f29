<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainBrowser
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
        Me.WebPages = New Telerik.WinControls.UI.RadPageView()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnSplit = New DevComponents.DotNetBar.ButtonItem()
        Me.MsgLossInternet = New Telerik.WinControls.UI.RadDesktopAlert(Me.components)
        Me.MsgUpdateAlert = New Telerik.WinControls.UI.RadDesktopAlert(Me.components)
        Me.W = New System.ComponentModel.BackgroundWorker()
        CType(Me.WebPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebPages
        '
        Me.WebPages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebPages.Location = New System.Drawing.Point(0, 27)
        Me.WebPages.Name = "WebPages"
        Me.WebPages.Size = New System.Drawing.Size(813, 545)
        Me.WebPages.TabIndex = 0
        Me.WebPages.ThemeName = "Windows8"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSplit})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(813, 27)
        Me.Bar1.TabIndex = 1
        Me.Bar1.TabStop = False
        '
        'btnSplit
        '
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Text = "Split screen"
        Me.btnSplit.Tooltip = "Split screen"
        '
        'MsgLossInternet
        '
        Me.MsgLossInternet.AutoCloseDelay = 5
        Me.MsgLossInternet.CaptionText = "Light"
        Me.MsgLossInternet.ContentText = "The Internet connection was lost."
        Me.MsgLossInternet.ThemeName = "Windows8"
        '
        'MsgUpdateAlert
        '
        Me.MsgUpdateAlert.AutoCloseDelay = 5
        Me.MsgUpdateAlert.CaptionText = "Light"
        Me.MsgUpdateAlert.ThemeName = "Windows8"
        '
        'MainBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 572)
        Me.Controls.Add(Me.WebPages)
        Me.Controls.Add(Me.Bar1)
        Me.Name = "MainBrowser"
        Me.Text = "Light"
        CType(Me.WebPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebPages As Telerik.WinControls.UI.RadPageView
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnSplit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MsgLossInternet As Telerik.WinControls.UI.RadDesktopAlert
    Friend WithEvents MsgUpdateAlert As Telerik.WinControls.UI.RadDesktopAlert
    Friend WithEvents W As System.ComponentModel.BackgroundWorker
End Class
