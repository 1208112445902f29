' Stand-in for DevComponents DotNetBar, which can't be had here: the tool bar, its items and the
' warning box that Light's forms use, built on Windows Forms' ToolStrip, with only the members Light calls.

Namespace DevComponents.DotNetBar

    Public Enum eBorderType
        [Default]
    End Enum

    Public Enum eDotNetBarStyle
        [Default]
    End Enum

    Public NotInheritable Class BarUtilities
        Public Shared Property UseTextRenderer As Boolean
    End Class

    ''' <summary>
    ''' A tool bar showing its items in order. The designer sets each item after adding it, so the
    ''' strip's own items are made in EndInit.
    ''' </summary>
    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize

        Public Shadows ReadOnly Property Items As New List(Of BaseItem)
        ''' <summary>
        ''' These four settings are only kept in this stub, and nothing reads them, so the bar draws
        ''' as a plain ToolStrip, whereas DotNetBar's Bar restyles itself by them.
        ''' </summary>
        Public Property AntiAlias As Boolean
        Public Property DockedBorderStyle As eBorderType
        Public Property RoundCorners As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Only the items in the list when EndInit runs reach the strip. An item added later is
        ''' never shown in this stub, unlike DotNetBar, where an item added to a bar at any time
        ''' appears on it.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            MyBase.Items.AddRange(Items.Select(Function(item) item.Build(False)).ToArray())
        End Sub

        ' A stretched text box takes the width that the other items leave.
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            For Each box In Items.OfType(Of TextBoxItem)().Where(Function(item) item.Stretch)
                Dim others = MyBase.Items.Cast(Of ToolStripItem)().Where(Function(item) item IsNot box.Host).Sum(Function(item) item.Width + item.Margin.Horizontal)
                Dim width = Math.Max(box.TextBoxWidth, DisplayRectangle.Width - others - box.Host.Margin.Horizontal - 4)
                If box.Host.Width <> width Then box.Resize(width)
            Next
            MyBase.OnLayout(e)
        End Sub
    End Class

    Public MustInherit Class BaseItem
        Inherits Component

        Public Property Name As String

        Friend MustOverride Function Build(inMenu As Boolean) As ToolStripItem
    End Class

    ''' <summary>
    ''' A button: with sub-items a split button whose face raises Click and whose arrow opens them;
    ''' with neither text nor image a separator.
    ''' </summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private Item As ToolStripItem
        Private InMenu As Boolean
        Private _text As String
        Private _image As Image
        Private _tooltip As String
        Private _enabled As Boolean = True

        Public ReadOnly Property SubItems As New List(Of BaseItem)
        Public Event Click As EventHandler

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Show()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Show()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = value
                Show()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Show()
            End Set
        End Property

        Public Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function Build(inMenu As Boolean) As ToolStripItem
            Me.InMenu = inMenu
            ' Here a ButtonItem with neither text nor image becomes a separator. In DotNetBar it
            ' stays an empty button, and a bar gets a dividing line from an item's BeginGroup.
            If _text = "" AndAlso _image Is Nothing Then
                Item = New ToolStripSeparator()
            ElseIf SubItems.Count > 0 Then
                Dim split As New ToolStripSplitButton()
                split.DropDownItems.AddRange(SubItems.Select(Function(subItem) subItem.Build(True)).ToArray())
                AddHandler split.ButtonClick, Sub() RaiseClick()
                Item = split
            Else
                Item = If(inMenu, New ToolStripMenuItem(), CType(New ToolStripButton(), ToolStripItem))
                AddHandler Item.Click, Sub() RaiseClick()
            End If
            Show()
            Return Item
        End Function

        ' On a bar an item with an image shows the image alone; in a menu it shows its text too.
        Private Sub Show()
            If Item Is Nothing OrElse TypeOf Item Is ToolStripSeparator Then Return
            Item.Text = _text
            Item.Image = _image
            Item.ToolTipText = _tooltip
            Item.Enabled = _enabled
            Item.DisplayStyle = If(InMenu OrElse _image Is Nothing, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem

        Public Property Image As Image

        Friend Overrides Function Build(inMenu As Boolean) As ToolStripItem
            ' The image is read once, when the bar is built, and Text is not shown. Setting Image
            ' later changes nothing on screen here, unlike DotNetBar's LabelItem.
            Return New ToolStripLabel(Image)
        End Function
    End Class

    ''' <summary>
    ''' A text box whose watermark shows while it is empty.
    ''' </summary>
    Public Class TextBoxItem
        Inherits BaseItem

        Private ReadOnly Box As New TextBox()
        Friend ReadOnly Host As New FixedHost(Box)
        Private ReadOnly Watermark As New Label() With {.Location = New Point(1, 1), .AutoSize = True, .ForeColor = SystemColors.GrayText, .BackColor = SystemColors.Window}

        Public Property Stretch As Boolean
        Public Event TextChanged As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Sub New()
            Host.Width = 100
            Box.Controls.Add(Watermark)
            AddHandler Watermark.Click, Sub() Box.Focus()
            AddHandler Box.TextChanged, Sub(sender, e)
                                            Watermark.Visible = Box.Text = ""
                                            RaiseEvent TextChanged(Me, e)
                                        End Sub
            AddHandler Box.KeyDown, Sub(sender, e) RaiseEvent KeyDown(Me, e)
        End Sub

        Public Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Private _width As Integer = 100

        Public Property TextBoxWidth As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Resize(value)
            End Set
        End Property

        Friend Sub Resize(width As Integer)
            Host.Width = width
        End Sub

        Public Property Cursor As Cursor
            Get
                Return Box.Cursor
            End Get
            Set(value As Cursor)
                Box.Cursor = value
            End Set
        End Property

        Public Property WatermarkText As String
            Get
                Return Watermark.Text
            End Get
            Set(value As String)
                Watermark.Text = value
            End Set
        End Property

        Public Property WatermarkColor As Color
            Get
                Return Watermark.ForeColor
            End Get
            Set(value As Color)
                Watermark.ForeColor = value
            End Set
        End Property

        Public Property WatermarkFont As Font
            Get
                Return Watermark.Font
            End Get
            Set(value As Font)
                Watermark.Font = value
            End Set
        End Property

        Public Sub Focus()
            Box.Focus()
        End Sub

        Friend Overrides Function Build(inMenu As Boolean) As ToolStripItem
            Return Host
        End Function
    End Class

    ''' <summary>
    ''' A slider with its text as a label on its left.
    ''' </summary>
    Public Class SliderItem
        Inherits BaseItem

        Private ReadOnly Caption As New Label() With {.Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft}
        Private _labelWidth As Integer
        Private ReadOnly Track As New TrackBar() With {.Dock = DockStyle.Fill, .AutoSize = False, .TickStyle = TickStyle.None}
        Private ReadOnly Panel As New Panel() With {.Size = New Size(200, 30)}

        ''' <summary>
        ''' TrackMarker and EnableMarkup are only kept: this stub draws the track and label the same
        ''' whichever is set, while in DotNetBar EnableMarkup lets the text carry markup.
        ''' </summary>
        Public Property TrackMarker As Boolean
        Public Property EnableMarkup As Boolean
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Panel.Controls.Add(Track)
            Panel.Controls.Add(Caption)
            AddHandler Track.ValueChanged, Sub(sender, e) RaiseEvent ValueChanged(Me, e)
            AddHandler Caption.FontChanged, Sub() FitLabel()
        End Sub

        Public Property Text As String
            Get
                Return Caption.Text
            End Get
            Set(value As String)
                Caption.Text = value
                FitLabel()
            End Set
        End Property

        ' The label is at least this wide, and as wide as its text.
        Public Property LabelWidth As Integer
            Get
                Return _labelWidth
            End Get
            Set(value As Integer)
                _labelWidth = value
                FitLabel()
            End Set
        End Property

        Private Sub FitLabel()
            Caption.Width = Math.Max(_labelWidth, TextRenderer.MeasureText(Caption.Text, Caption.Font).Width + 6)
        End Sub

        Public Property Maximum As Integer
            Get
                Return Track.Maximum
            End Get
            Set(value As Integer)
                Track.Maximum = value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return Track.Value
            End Get
            Set(value As Integer)
                Track.Value = value
            End Set
        End Property

        Friend Overrides Function Build(inMenu As Boolean) As ToolStripItem
            Return New FixedHost(Panel)
        End Function
    End Class

    ''' <summary>
    ''' Hosts a control at the size it is given: Mono's ToolStrip would lay it out with no width.
    ''' </summary>
    Friend Class FixedHost
        Inherits ToolStripControlHost

        Public Sub New(control As Control)
            MyBase.New(control)
            AutoSize = False
            Size = control.Size
        End Sub

        Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
            Return Size
        End Function
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A strip showing an image, a message and, on its right, the text of its options.
    ''' </summary>
    Public Class WarningBox
        Inherits Control

        ''' <summary>
        ''' This stub draws no close button, and its options text takes no clicks, whereas
        ''' DotNetBar's WarningBox has a close button and raises an event when its options are
        ''' clicked.
        ''' </summary>
        Public Property Image As Image
        Public Property OptionsText As String

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim left = 4
            If Image IsNot Nothing Then
                e.Graphics.DrawImage(Image, left, (Height - Image.Height) \ 2)
                left += Image.Width
            End If
            Dim area As New Rectangle(left, 0, Width - left - 4, Height)
            TextRenderer.DrawText(e.Graphics, Text, Font, area, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            TextRenderer.DrawText(e.Graphics, OptionsText, Font, area, SystemColors.HotTrack, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
        End Sub
    End Class

End Namespace
