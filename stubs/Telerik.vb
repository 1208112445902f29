' Stand-in for Telerik WinControls (Telerik.WinControls, .UI and .Enumerations), which can't be had
' here: the controls that Light's forms use, built on Windows Forms, with only the members Light calls.
' Themes and animations are accepted and kept; they change nothing.
Imports System.Text.RegularExpressions

Namespace Telerik.WinControls

    Public Enum ElementVisibility
        Visible
    End Enum

    Public Enum RadEasingType
        [Default]
    End Enum

    Public Enum RadMessageIcon
        [Error] = MessageBoxIcon.Error
    End Enum

    ''' <summary>
    ''' An item of a drop-down menu.
    ''' </summary>
    Public Class RadItem
        Inherits ToolStripMenuItem

        ''' <summary>
        ''' Visibility is only kept here and never hides the item, while in Telerik an element's
        ''' Visibility decides whether it is shown.
        ''' </summary>
        Public Property Visibility As ElementVisibility
    End Class

    Public Class RadMessageBox
        Public Shared Property ThemeName As String

        Public Shared Sub SetThemeName(themeName As String)
            RadMessageBox.ThemeName = themeName
        End Sub

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As RadMessageIcon) As DialogResult
            ' Shows the standard Windows Forms message box, not Telerik's own dialog, and the icon
            ' value maps straight onto MessageBoxIcon.
            Return MessageBox.Show(text, caption, buttons, CType(icon, MessageBoxIcon))
        End Function
    End Class

End Namespace

Namespace Telerik.WinControls.Enumerations

    Public Enum ToggleState
        Off
        [On]
    End Enum

End Namespace

Namespace Telerik.WinControls.UI

    Public Enum FadeAnimationType
        FadeOut
    End Enum

    Public Enum AlertScreenPosition
        [Default]
    End Enum

    Public Enum ScrollState
        AlwaysHide
    End Enum

    Public Enum ListViewType
        DetailsView
    End Enum

    Public Class RootRadElement
        Public Property MinSize As Size
    End Class

    ''' <summary>
    ''' A label; text in "&lt;html&gt;...&lt;/html&gt;" is shown without its tags.
    ''' </summary>
    Public Class RadLabel
        Inherits Label
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim plain = Net.WebUtility.HtmlDecode(Regex.Replace(Text, "<[^>]*>", ""))
            TextRenderer.DrawText(e.Graphics, plain, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadCheckBox
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Public Property ToggleState As Enumerations.ToggleState
            Get
                Return If(Checked, Enumerations.ToggleState.On, Enumerations.ToggleState.Off)
            End Get
            Set(value As Enumerations.ToggleState)
                Checked = value = Enumerations.ToggleState.On
            End Set
        End Property
    End Class

    Public Class RadTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadTextBoxControl
        Inherits RadTextBox
    End Class

    ''' <summary>
    ''' A bar filled to Value1 percent, with its text written over it.
    ''' </summary>
    Public Class RadProgressBar
        Inherits Control
        Implements ISupportInitialize

        Private _value As Integer

        Public Property ThemeName As String
        Public Property TextAlignment As ContentAlignment = ContentAlignment.MiddleCenter

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Public Property Value1 As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                ' Values are clamped to a fixed 0 to 100 in this stub, while Telerik's bar
                ' measures Value1 against its own Minimum and Maximum.
                _value = Math.Max(0, Math.Min(100, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(SystemColors.Window)
            e.Graphics.FillRectangle(Brushes.LightSkyBlue, 0, 0, Width * _value \ 100, Height)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            ' Only MiddleLeft moves the text left, and every other TextAlignment centres it here,
            ' while Telerik's bar places the text at the alignment given.
            Dim flags = If(TextAlignment = ContentAlignment.MiddleLeft, TextFormatFlags.Left, TextFormatFlags.HorizontalCenter)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, flags Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class RadSeparator
        Inherits Control

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height \ 2, Width, Height \ 2)
        End Sub
    End Class

    Public Class SplitPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property ThemeName As String
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Its first two panels side by side with the splitter between them; dragging the splitter
    ''' moves it.
    ''' </summary>
    Public Class RadSplitContainer
        Inherits Panel
        Implements ISupportInitialize

        Private Split As Double = 0.5
        Private Dragging As Boolean

        Public Property ThemeName As String
        Public Property SplitterWidth As Integer = 4
        Public ReadOnly Property RootElement As New RootRadElement

        Public Sub New()
            Cursor = Cursors.VSplit
        End Sub

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            If Controls.Count >= 2 Then
                Dim left = CInt((ClientSize.Width - SplitterWidth) * Split)
                Controls(0).Bounds = New Rectangle(0, 0, left, ClientSize.Height)
                Controls(1).Bounds = New Rectangle(left + SplitterWidth, 0, ClientSize.Width - left - SplitterWidth, ClientSize.Height)
            End If
            MyBase.OnLayout(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dragging = True
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If Dragging Then
                Split = Math.Max(0.1, Math.Min(0.9, e.X / ClientSize.Width))
                PerformLayout()
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Dragging = False
            MyBase.OnMouseUp(e)
        End Sub
    End Class

    ''' <summary>
    ''' A button that opens its items as a menu below it.
    ''' </summary>
    Public Class RadDropDownButton
        Inherits Button
        Implements ISupportInitialize

        Private ReadOnly Menu As New ContextMenuStrip()

        Public Property ThemeName As String

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return Menu.Items
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Menu.Show(Me, New Point(0, Height))
        End Sub
    End Class

    Public Class RadMenuItem
        Inherits RadItem
    End Class

    Public Class RadMenuSeparatorItem
        Inherits RadItem

        Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
            Return New Size(MyBase.GetPreferredSize(constrainingSize).Width, 7)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.DrawLine(SystemPens.ControlDark, 4, 3, Width - 4, 3)
        End Sub
    End Class

    ''' <summary>
    ''' A list in details view.
    ''' </summary>
    Public Class RadListView
        Inherits ListView
        Implements ISupportInitialize

        Public Property ThemeName As String
        Public Property HorizontalScrollState As ScrollState
        Public Property ItemSpacing As Integer

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Public Property ViewType As ListViewType
            Get
                ' This getter always gives DetailsView, and the setter always switches to details
                ' whatever value is passed, while Telerik's RadListView keeps and shows the view
                ' type that was set.
                Return ListViewType.DetailsView
            End Get
            Set(value As ListViewType)
                View = View.Details
            End Set
        End Property
    End Class

    Public Class ListViewDetailColumn
        Inherits ColumnHeader

        Public Sub New(name As String, headerText As String)
            Me.Name = name
            Me.HeaderText = headerText
        End Sub

        Public Property HeaderText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Shadows Property Width As Single
            Get
                Return MyBase.Width
            End Get
            Set(value As Single)
                MyBase.Width = CInt(value)
            End Set
        End Property
    End Class

    Public Class ListViewDataItem
        Inherits ListViewItem

        ''' <summary>
        ''' The value argument is ignored here, and the item shows only the entries of values, while
        ''' Telerik's item keeps value as its own Value.
        ''' </summary>
        Public Sub New(value As String, values As String())
            MyBase.New(values)
        End Sub
    End Class

    ''' <summary>
    ''' A small window in the screen's corner with a caption and a message, which closes itself
    ''' after AutoCloseDelay seconds.
    ''' </summary>
    Public Class RadDesktopAlert
        Inherits Component

        Public Property AutoCloseDelay As Integer
        Public Property CanMove As Boolean
        Public Property CaptionText As String
        Public Property ContentText As String
        Public Property FadeAnimationFrames As Integer
        Public Property FadeAnimationSpeed As Integer
        Public Property FadeAnimationType As FadeAnimationType
        Public Property Opacity As Single
        Public Property PopupAnimationEasing As RadEasingType
        Public Property PopupAnimationFrames As Integer
        Public Property ScreenPosition As AlertScreenPosition
        Public Property ShowOptionsButton As Boolean
        Public Property ShowPinButton As Boolean
        Public Property ThemeName As String

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Show()
            Dim popup As New Form() With {.Text = CaptionText, .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False,
                .TopMost = True, .StartPosition = FormStartPosition.Manual, .ClientSize = New Size(280, 70)}
            popup.Controls.Add(New Label() With {.Text = ContentText, .Dock = DockStyle.Fill, .Padding = New Padding(8)})
            Dim area = Screen.PrimaryScreen.WorkingArea
            popup.Location = New Point(area.Right - popup.Width - 8, area.Bottom - popup.Height - 8)
            ' The delay counts whole seconds and is never less than one, so zero still closes
            ' after a second. This popup always closes itself and ignores ScreenPosition,
            ' ShowPinButton and ShowOptionsButton, which in Telerik choose the corner and add pin
            ' and options buttons.
            Dim timer As New Timer() With {.Interval = Math.Max(1, AutoCloseDelay) * 1000}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       popup.Close()
                                   End Sub
            timer.Start()
            popup.Show()
        End Sub
    End Class

End Namespace
