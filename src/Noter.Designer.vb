<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Noter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        Me.RadRichTextBox1 = New Telerik.WinControls.RichTextBox.RadRichTextBox()
        Me.O = New System.Windows.Forms.OpenFileDialog()
        Me.S = New System.Windows.Forms.SaveFileDialog()
        Me.RadSpellChecker1 = New Telerik.WinControls.UI.RadSpellChecker()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(400, 25)
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Noter"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Open"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Save"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Send to a new tab"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Spell check"
        '
        'RadSeparator1
        '
        Me.RadSeparator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadSeparator1.Location = New System.Drawing.Point(0, 25)
        Me.RadSeparator1.Name = "RadSeparator1"
        Me.RadSeparator1.Size = New System.Drawing.Size(400, 6)
        Me.RadSeparator1.TabIndex = 1
        '
        'RadRichTextBox1
        '
        Me.RadRichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadRichTextBox1.Location = New System.Drawing.Point(0, 31)
        Me.RadRichTextBox1.Name = "RadRichTextBox1"
        Me.RadRichTextBox1.Size = New System.Drawing.Size(400, 269)
        Me.RadRichTextBox1.TabIndex = 2
        '
        'O
        '
        Me.O.Filter = "Word document|*.docx"
        Me.O.Title = "Light"
        '
        'S
        '
        Me.S.Filter = "Word document|*.docx"
        Me.S.Title = "Light"
        '
        'Noter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadRichTextBox1)
        Me.Controls.Add(Me.RadSeparator1)
        Me.Controls.Add(Me.Bar1)
        Me.Name = "Noter"
        Me.Size = New System.Drawing.Size(400, 300)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RadSeparator1 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents O As System.Windows.Forms.OpenFileDialog
    Friend WithEvents S As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RadSpellChecker1 As Telerik.WinControls.UI.RadSpellChecker
    Friend WithEvents RadRichTextBox1 As Telerik.WinControls.RichTextBox.RadRichTextBox
End Class
