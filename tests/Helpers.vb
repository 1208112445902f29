Imports System.Collections.Concurrent
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Threading

''' <summary>
''' A web server on this machine: each path answers with its content type and body, after five
''' seconds while Hold is set; other paths 404. It also answers requests sent to it as a proxy.
''' </summary>
Friend Class WebServer
    Implements IDisposable

    Private ReadOnly Listener As New HttpListener()
    Private ReadOnly Pages As New Dictionary(Of String, Tuple(Of String, Byte()))
    Public ReadOnly Requests As New ConcurrentQueue(Of String)
    Public ReadOnly Port As Integer
    Public Hold As Boolean

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Listener.Prefixes.Add("http://*:" & Port & "/")
        Listener.Start()
        Dim serving As New Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Public Function Add(path As String, contentType As String, body As String) As String
        Return Add(path, contentType, Encoding.UTF8.GetBytes(body))
    End Function

    Public Function Add(path As String, contentType As String, body As Byte()) As String
        Pages(path) = Tuple.Create(contentType, body)
        Return "http://127.0.0.1:" & Port & path
    End Function

    Public Shared Function Page(title As String) As String
        Return "<html><head><title>" & title & "</title></head><body>" & title & "</body></html>"
    End Function

    Private Sub Serve()
        Do While Listener.IsListening
            Dim context = Listener.GetContext()
            ThreadPool.QueueUserWorkItem(Sub()
                                             Dim path = context.Request.Url.AbsolutePath
                                             Requests.Enqueue(path & " " & context.Request.UserAgent)
                                             If Hold Then Thread.Sleep(5000)
                                             Dim found As Tuple(Of String, Byte()) = Nothing
                                             If Pages.TryGetValue(path, found) Then
                                                 context.Response.ContentType = found.Item1
                                                 context.Response.OutputStream.Write(found.Item2, 0, found.Item2.Length)
                                             Else
                                                 context.Response.StatusCode = 404
                                             End If
                                             Try
                                                 context.Response.Close()
                                             Catch ex As Exception
                                             End Try
                                         End Sub)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Close()
    End Sub
End Class

''' <summary>
''' What a user does with the mouse and keyboard, sent to the controls that would receive it.
''' </summary>
Friend Module User
    Private Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Private Function Inner(Of T)(item As Object, field As String) As T
        Dim type = item.GetType()
        Do While type.GetField(field, BindingFlags.Instance Or BindingFlags.NonPublic) Is Nothing
            type = type.BaseType
        Loop
        Return CType(type.GetField(field, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(item), T)
    End Function

    Public Sub Click(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Types the text into a tool bar's text box and presses the key.</summary>
    Public Sub Type(box As DevComponents.DotNetBar.TextBoxItem, text As String, key As Keys)
        box.Text = text
        Raise(Inner(Of TextBox)(box, "Box"), "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Public Sub RightClick(browser As WebKit.WebKitBrowser)
        Raise(Inner(Of TextBox)(browser, "View"), "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 20, 20, 0))
    End Sub

    Public Sub Slide(slider As DevComponents.DotNetBar.SliderItem, value As Integer)
        Inner(Of TrackBar)(slider, "Track").Value = value
    End Sub

    ''' <summary>Clicks the close button on the header of a page.</summary>
    Public Sub ClosePage(page As Telerik.WinControls.UI.RadPageViewPage)
        Dim header = Inner(Of Control)(page, "Header")
        Raise(header, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, header.Width - 10, header.Height \ 2, 0))
    End Sub

    ''' <summary>
    ''' Acts once on the first form that shows and matches, while the code under test waits on
    ''' it (a dialog's own loop keeps the timer going).
    ''' </summary>
    Public Sub WhenOpen(match As Func(Of Form, Boolean), act As Action(Of Form))
        Dim timer As New Windows.Forms.Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso match(f))
                                   If form Is Nothing Then Return
                                   timer.Dispose()
                                   act(form)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>All the text a form shows.</summary>
    Public Function Shown(form As Control) As String
        Return form.Text & " " & String.Join(" ", form.Controls.Cast(Of Control)().Select(Function(c) Shown(c)))
    End Function

    ''' <summary>Answers a message box by its caption, keeping what it showed.</summary>
    Public Function Answer(caption As String) As Func(Of String)
        Dim said As String = Nothing
        WhenOpen(Function(f) f.Text = caption AndAlso f.GetType().Name = "MessageBoxForm", Sub(box)
                                                                                                  said = Inner(Of String)(box, "msgbox_text")
                                                                                                  box.Close()
                                                                                              End Sub)
        Return Function() said
    End Function

    ''' <summary>
    ''' Answers a file dialog: types the file name and presses its Open or Save button, or presses
    ''' Cancel when the name is Nothing.
    ''' </summary>
    Public Sub ChooseFile(dialog As FileDialog, file As String)
        Dim name = Inner(Of ComboBox)(dialog, "fileNameComboBox")
        WhenOpen(Function(f) f Is name.FindForm(), Sub(form)
                                                       name.Text = file
                                                       Click(Inner(Of Button)(dialog, If(file Is Nothing, "cancelButton", "openSaveButton")))
                                                   End Sub)
    End Sub
End Module
