' Stand-in for Telerik WinControls' page view (Telerik.WinControls.UI.RadPageView), which can't be
' had here: a tab view on Windows Forms with only the members Light calls.

Namespace Telerik.WinControls.UI

    Public Enum PageViewMode
        Strip
        Stack
        Outlook
        Backstage
    End Enum

    Public Enum StripViewButtons
        None
        All
    End Enum

    Public Enum StripViewItemFitMode
        Shrink
    End Enum

    Public Enum PageViewItemDragMode
        Preview
    End Enum

    ''' <summary>
    ''' The settings of a view's strip of page headers. StripButtons.All gives each header a close
    ''' button.
    ''' </summary>
    Public Class RadPageViewStripElement
        Public Property StripButtons As StripViewButtons
        ''' <summary>
        ''' ItemFitMode, ItemDragMode and ItemSpacing are only kept: headers are never dragged or
        ''' spaced by them here, while Telerik's strip lets the user drag headers to reorder pages
        ''' and spaces them by ItemSpacing.
        ''' </summary>
        Public Property ItemFitMode As StripViewItemFitMode
        Public Property ItemDragMode As PageViewItemDragMode
        Public Property ItemSpacing As Integer
    End Class

    Public Class RadPageViewEventArgs
        Inherits EventArgs

        Public ReadOnly Property Page As RadPageViewPage

        Public Sub New(page As RadPageViewPage)
            Me.Page = page
        End Sub
    End Class

    ''' <summary>
    ''' A page of a view; the control put into it is its Controls(0).
    ''' </summary>
    Public Class RadPageViewPage
        Inherits Panel

        Private _image As Image
        Friend Owner As RadPageView
        Friend ReadOnly Header As PageHeader

        Public Sub New()
            Header = New PageHeader(Me)
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Owner?.PerformLayout()
            End Set
        End Property

        ' Mono lays out no control while it is hidden, so a page that is shown is laid out again,
        ' with all it holds.
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then LayOut(Me)
        End Sub

        Private Shared Sub LayOut(control As Control)
            control.PerformLayout()
            For Each child As Control In control.Controls
                LayOut(child)
            Next
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Owner?.PerformLayout()
            Header.Invalidate()
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    ''' <summary>
    ''' The pages of a view.
    ''' </summary>
    Public Class RadPageViewPageCollection
        Implements IEnumerable(Of RadPageViewPage)

        Private ReadOnly View As RadPageView
        Friend ReadOnly List As New List(Of RadPageViewPage)

        Friend Sub New(view As RadPageView)
            Me.View = view
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of RadPageViewPage) Implements IEnumerable(Of RadPageViewPage).GetEnumerator
            Return List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        ' A page that belongs to another view leaves it. The first page is selected.
        Public Sub Add(page As RadPageViewPage)
            If page.Owner Is View Then Return
            ' Taking a page from its old view raises no PageRemoved there in this stub, while
            ' Telerik raises PageRemoved whenever a page leaves a view's Pages.
            page.Owner?.Pages.Remove(page)
            List.Add(page)
            page.Owner = View
            page.Visible = False
            View.Controls.Add(page)
            View.Controls.Add(page.Header)
            If View.SelectedPage Is Nothing Then View.SelectedPage = page
        End Sub

        Friend Sub Remove(page As RadPageViewPage)
            Dim index = List.IndexOf(page)
            List.Remove(page)
            page.Owner = Nothing
            View.Controls.Remove(page)
            View.Controls.Remove(page.Header)
            If View.SelectedPage Is page Then View.SelectedPage = If(List.Count = 0, Nothing, List(Math.Min(index, List.Count - 1)))
        End Sub
    End Class

    ''' <summary>
    ''' A view of pages, one shown at a time, with a header for each page placed by ViewMode:
    ''' in a row on top (Strip), stacked on top (Stack), stacked below (Outlook) or in a column on
    ''' the left (Backstage). Pages come from Pages.Add and from Controls.Add.
    ''' </summary>
    Public Class RadPageView
        Inherits Control
        Implements ISupportInitialize

        Private Const BackstageWidth As Integer = 200
        Private ReadOnly Strip As New RadPageViewStripElement
        Private _selected As RadPageViewPage
        Private _mode As PageViewMode

        Public ReadOnly Property Pages As RadPageViewPageCollection
        Public Property ThemeName As String
        Public Event SelectedPageChanged As EventHandler
        Public Event PageRemoved As EventHandler(Of RadPageViewEventArgs)

        Public Sub New()
            Pages = New RadPageViewPageCollection(Me)
        End Sub

        Public Sub Init() Implements ISupportInitialize.BeginInit, ISupportInitialize.EndInit
        End Sub

        Public Function GetChildAt(index As Integer) As RadPageViewStripElement
            ' Every index gives the same strip settings object here, while Telerik's GetChildAt
            ' returns the root element's child at that index.
            Return Strip
        End Function

        Friend ReadOnly Property Closable As Boolean
            Get
                Return Strip.StripButtons = StripViewButtons.All
            End Get
        End Property

        Public Property ViewMode As PageViewMode
            Get
                Return _mode
            End Get
            Set(value As PageViewMode)
                _mode = value
                PerformLayout()
            End Set
        End Property

        ' The page is shown and focused before SelectedPageChanged is raised.
        Public Property SelectedPage As RadPageViewPage
            Get
                Return _selected
            End Get
            Set(value As RadPageViewPage)
                If value Is _selected Then Return
                _selected = value
                For Each page In Pages.List
                    page.Visible = page Is value
                    page.Header.Invalidate()
                Next
                value?.Focus()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub ClosePage(page As RadPageViewPage)
            Pages.Remove(page)
            ' A close from the header raises PageRemoved only after the page is gone, with no
            ' chance to cancel, while Telerik first raises PageRemoving, which can cancel the
            ' close.
            RaiseEvent PageRemoved(Me, New RadPageViewEventArgs(page))
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            If TypeOf e.Control Is RadPageViewPage Then Pages.Add(CType(e.Control, RadPageViewPage))
            MyBase.OnControlAdded(e)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim pages = Me.Pages.List
            Dim size = ClientSize
            Dim height = Font.Height + 10
            Dim stacked = pages.Count * height
            Dim x = 0
            For i = 0 To pages.Count - 1
                Dim header = pages(i).Header
                Select Case _mode
                    Case PageViewMode.Strip
                        header.Bounds = New Rectangle(x, 0, Math.Min(header.PreferredWidth, size.Width \ pages.Count), height)
                        x += header.Width
                    Case PageViewMode.Stack
                        header.Bounds = New Rectangle(0, i * height, size.Width, height)
                    Case PageViewMode.Outlook
                        header.Bounds = New Rectangle(0, size.Height - stacked + i * height, size.Width, height)
                    Case Else
                        header.Bounds = New Rectangle(0, i * height, BackstageWidth, height)
                End Select
            Next
            Dim content As Rectangle
            Select Case _mode
                Case PageViewMode.Strip
                    content = New Rectangle(0, height, size.Width, size.Height - height)
                Case PageViewMode.Stack
                    content = New Rectangle(0, stacked, size.Width, size.Height - stacked)
                Case PageViewMode.Outlook
                    content = New Rectangle(0, 0, size.Width, size.Height - stacked)
                Case Else
                    content = New Rectangle(BackstageWidth, 0, size.Width - BackstageWidth, size.Height)
            End Select
            For Each page In pages
                page.Bounds = content
            Next
            MyBase.OnLayout(e)
        End Sub
    End Class

    ''' <summary>
    ''' The header of a page: a click selects the page, a click on its close button closes it.
    ''' </summary>
    Friend Class PageHeader
        Inherits Control

        Private ReadOnly Page As RadPageViewPage

        Public Sub New(page As RadPageViewPage)
            Me.Page = page
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Private ReadOnly Property CloseBox As Rectangle
            Get
                Return New Rectangle(Width - 18, (Height - 14) \ 2, 14, 14)
            End Get
        End Property

        Private ReadOnly Property Closable As Boolean
            Get
                Return Page.Owner IsNot Nothing AndAlso Page.Owner.Closable
            End Get
        End Property

        Friend ReadOnly Property PreferredWidth As Integer
            Get
                Return TextRenderer.MeasureText(Page.Text, Font).Width + 20 + If(Closable, 18, 0) + If(Page.Image Is Nothing, 0, 20)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim selected = Page.Owner IsNot Nothing AndAlso Page.Owner.SelectedPage Is Page
            e.Graphics.Clear(If(selected, SystemColors.Window, SystemColors.Control))
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            Dim left = 6
            If Page.Image IsNot Nothing Then
                e.Graphics.DrawImage(Page.Image, left, (Height - 16) \ 2, 16, 16)
                left += 20
            End If
            Dim area As New Rectangle(left, 0, Width - left - If(Closable, 20, 4), Height)
            TextRenderer.DrawText(e.Graphics, Page.Text, Font, area, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            If Closable Then TextRenderer.DrawText(e.Graphics, "×", Font, CloseBox, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If Closable AndAlso CloseBox.Contains(e.Location) Then
                Page.Owner.ClosePage(Page)
            ElseIf Page.Owner IsNot Nothing Then
                Page.Owner.SelectedPage = Page
            End If
            MyBase.OnMouseClick(e)
        End Sub
    End Class

End Namespace
