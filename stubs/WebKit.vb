' Plain stand-in for the WebKit browser control (WebKit.WebKitBrowser). WebKit is a renderer and is not
' rebuilt here: this control fetches pages over HTTP and shows their text unrendered, raising the events
' that Light handles. It loads no icons, holds no list of dangerous sites and can't tell links or images.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading

Namespace WebKit

    Public Enum ContextMenuType
        Normal
        Link
        Image
        ImageLink
        InputField
    End Enum

    Public Class WebKitBrowserNavigatingEventArgs
        Inherits EventArgs

        Public ReadOnly Property Url As Uri

        Public Sub New(url As Uri)
            Me.Url = url
        End Sub
    End Class

    Public Class ProgressChangesEventArgs
        Inherits EventArgs

        Public ReadOnly Property Percent As Integer

        Public Sub New(percent As Integer)
            Me.Percent = percent
        End Sub
    End Class

    Public Class WebKitBrowserErrorEventArgs
        Inherits EventArgs

        Public ReadOnly Property Description As String

        Public Sub New(description As String)
            Me.Description = description
        End Sub
    End Class

    ''' <summary>
    ''' A download that the browser was asked to make; the stand-in makes none, so cancelling it
    ''' leaves nothing to stop.
    ''' </summary>
    Public Class WebKitDownload
        Public Sub Cancel()
        End Sub
    End Class

    Public Class FileDownloadBeginEventArgs
        Inherits EventArgs

        Public ReadOnly Property Url As String
        Public ReadOnly Property Download As New WebKitDownload

        Public Sub New(url As String)
            Me.Url = url
        End Sub
    End Class

    Public Class PluginFailedErrorEventArgs
        Inherits EventArgs

        Public ReadOnly Property ErrorDescription As String
    End Class

    Public Class ShowContextMenuEventArgs
        Inherits EventArgs

        Public ReadOnly Property Location As Point
        Public ReadOnly Property MenuType As ContextMenuType

        Public Sub New(location As Point, menuType As ContextMenuType)
            Me.Location = location
            Me.MenuType = menuType
        End Sub
    End Class

    Public Class ContextMenuManager
        Public Event ShowContextMenu As EventHandler(Of ShowContextMenuEventArgs)

        Friend Sub Raise(browser As WebKitBrowser, e As ShowContextMenuEventArgs)
            RaiseEvent ShowContextMenu(browser, e)
        End Sub
    End Class

    ''' <summary>
    ''' Loads an address in the background and raises its events on the UI thread. A load that is
    ''' replaced by another is dropped without an event.
    ''' </summary>
    Public Class WebKitBrowser
        Inherits Control

        Private Const Offline As String = "The Internet connection appears to be offline."
        Private ReadOnly View As New TextBox() With {.Multiline = True, .AutoSize = False, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
            .Dock = DockStyle.Fill, .BackColor = SystemColors.Window}
        Private ReadOnly History As New List(Of Uri)
        Private Position As Integer = -1
        Private Loading As WebRequest
        Private _text As String = ""
        Private _url As Uri

        Public Property UserAgent As String
        Public Property UseDefaultContextMenu As Boolean
        Public Property UseCustomContextMenu As Boolean
        Public ReadOnly Property CustomContextMenuManager As New ContextMenuManager
        Public ReadOnly Property DocumentTitle As String = ""
        Public ReadOnly Property PageZoom As Single = 1

        Public Event Navigating As EventHandler(Of WebKitBrowserNavigatingEventArgs)
        Public Event ProgressChanged As EventHandler(Of ProgressChangesEventArgs)
        Public Event DocumentTitleChanged As EventHandler
        Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler
        Public Event DownloadBegin As EventHandler(Of FileDownloadBeginEventArgs)
        Public Event [Error] As EventHandler(Of WebKitBrowserErrorEventArgs)
        Public Event DangerousSiteDetected As EventHandler

        Public Sub New()
            View.ContextMenu = Nothing
            View.ContextMenuStrip = New ContextMenuStrip()
            AddHandler View.ContextMenuStrip.Opening, Sub(sender, e) e.Cancel = True
            AddHandler View.MouseUp, Sub(sender, e)
                                         If e.Button = MouseButtons.Right AndAlso UseCustomContextMenu Then
                                             CustomContextMenuManager.Raise(Me, New ShowContextMenuEventArgs(e.Location, ContextMenuType.Normal))
                                         End If
                                     End Sub
            Controls.Add(View)
        End Sub

        Public ReadOnly Property IsBusy As Boolean
            Get
                Return Loading IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return Position > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return Position < History.Count - 1
            End Get
        End Property

        ' Setting the address loads it.
        Public Property Url As Uri
            Get
                Return _url
            End Get
            Set(value As Uri)
                Navigate(value.AbsoluteUri)
            End Set
        End Property

        Public Property DocumentText As String
            Get
                Return _text
            End Get
            Set(value As String)
                Display(value, New Uri("about:blank"))
            End Set
        End Property

        Public Sub Navigate(address As String)
            If address = "" Then Return
            If Not address.Contains("://") AndAlso Not address.StartsWith("about:", StringComparison.OrdinalIgnoreCase) Then address = "http://" & address
            Load(address, True)
        End Sub

        Public Sub GoBack()
            If CanGoBack Then
                Position -= 1
                Load(History(Position).AbsoluteUri, False)
            End If
        End Sub

        Public Sub GoForward()
            If CanGoForward Then
                Position += 1
                Load(History(Position).AbsoluteUri, False)
            End If
        End Sub

        ' Reloads the page. Shadows, so that Windows Forms' own Refresh (a repaint) stays a repaint.
        Public Shadows Sub Refresh()
            If Position >= 0 Then Load(History(Position).AbsoluteUri, False)
        End Sub

        Public Sub [Stop]()
            Loading?.Abort()
        End Sub

        Public Sub SetPageZoom(zoom As Single)
            _PageZoom = zoom
            ' Zoom only resizes the font of the text view from a base of 9 points, so a zoom of
            ' 1.5 gives 13.5 points, whereas WebKit scales the whole rendered page, images
            ' included.
            View.Font = New Font(Font.FontFamily, 9 * Math.Max(zoom, 0.1F))
            ' Mono's text box takes the height of one line of the new font: dock it again.
            PerformLayout()
        End Sub

        Public Function GetFavicon() As Bitmap
            Return Nothing
        End Function

        Private Sub Load(address As String, addToHistory As Boolean)
            Loading?.Abort()
            Loading = Nothing
            Dim target As Uri = Nothing
            If Not Uri.TryCreate(address, UriKind.Absolute, target) Then
                RaiseEvent Error(Me, New WebKitBrowserErrorEventArgs("Invalid URI: " & address))
                Return
            End If
            RaiseEvent Navigating(Me, New WebKitBrowserNavigatingEventArgs(target))
            If target.Scheme = "about" Then
                DocumentText = ""
                Return
            End If
            Try
                Dim request = WebRequest.Create(target)
                If UserAgent <> "" AndAlso TypeOf request Is HttpWebRequest Then CType(request, HttpWebRequest).UserAgent = UserAgent
                Loading = request
                CreateControl()
                Dim handle = Me.Handle
                ThreadPool.QueueUserWorkItem(Sub() Fetch(request, addToHistory))
            Catch ex As Exception
                RaiseEvent Error(Me, New WebKitBrowserErrorEventArgs(ex.Message))
            End Try
        End Sub

        ' Runs in the background.
        Private Sub Fetch(request As WebRequest, addToHistory As Boolean)
            Try
                Using response = request.GetResponse(), input = response.GetResponseStream()
                    Dim address = response.ResponseUri
                    Dim disposition = If(response.Headers("Content-Disposition"), "")
                    ' Only these two cases start a download here. A type WebKit cannot show, such
                    ' as application/zip, is shown as text instead.
                    If response.ContentType.StartsWith("application/octet-stream") OrElse disposition.StartsWith("attachment") Then
                        Report(request, True, Sub() RaiseEvent DownloadBegin(Me, New FileDownloadBeginEventArgs(address.AbsoluteUri)))
                        Return
                    End If
                    Dim body As New MemoryStream()
                    Dim buffer(8191) As Byte
                    Dim read = input.Read(buffer, 0, buffer.Length)
                    Do While read > 0
                        body.Write(buffer, 0, read)
                        Dim percent = If(response.ContentLength > 0, CInt(body.Length * 100 \ response.ContentLength), 0)
                        Report(request, False, Sub() RaiseEvent ProgressChanged(Me, New ProgressChangesEventArgs(percent)))
                        read = input.Read(buffer, 0, buffer.Length)
                    Loop
                    Report(request, True, Sub()
                                              If addToHistory Then
                                                  History.RemoveRange(Position + 1, History.Count - Position - 1)
                                                  History.Add(address)
                                                  Position += 1
                                              End If
                                              RaiseEvent ProgressChanged(Me, New ProgressChangesEventArgs(100))
                                              ' The body is always decoded as UTF-8, whatever
                                              ' charset the response or page declares, whereas
                                              ' WebKit decodes by the declared encoding.
                                              Display(Encoding.UTF8.GetString(body.ToArray()), address)
                                          End Sub)
                End Using
            Catch ex As WebException
                Dim description = If(ex.Status = WebExceptionStatus.RequestCanceled, "cancelled",
                    If(ex.Status = WebExceptionStatus.NameResolutionFailure OrElse ex.Status = WebExceptionStatus.ConnectFailure, Offline, ex.Message))
                Report(request, True, Sub() RaiseEvent Error(Me, New WebKitBrowserErrorEventArgs(description)))
            Catch ex As Exception
                Report(request, True, Sub() RaiseEvent Error(Me, New WebKitBrowserErrorEventArgs(ex.Message)))
            End Try
        End Sub

        ' Runs the action on the UI thread while the request is still the one being loaded.
        Private Sub Report(request As WebRequest, last As Boolean, action As Action)
            BeginInvoke(Sub()
                            If Loading IsNot request Then Return
                            If last Then Loading = Nothing
                            action()
                        End Sub)
        End Sub

        Private Sub Display(text As String, address As Uri)
            _text = text
            _url = address
            View.Text = text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            ' The title is the first title tag found by a pattern in the raw text, so a title set
            ' by script is never seen, whereas WebKit reads it from the loaded document.
            Dim title = Regex.Match(text, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim newTitle = WebUtility.HtmlDecode(title.Groups(1).Value.Trim())
            If newTitle <> DocumentTitle Then
                _DocumentTitle = newTitle
                RaiseEvent DocumentTitleChanged(Me, EventArgs.Empty)
            End If
            RaiseEvent DocumentCompleted(Me, New WebBrowserDocumentCompletedEventArgs(address))
        End Sub
    End Class

End Namespace
