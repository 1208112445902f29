' Stand-in for NextGen.NGDownloader, the maker's download library, which can't be had here. It downloads
' for real: each file in turn, in the background, into LocalDirectory, named by the end of its address,
' and raises its events on the thread that made it.
Imports System.IO
Imports System.Net
Imports System.Threading

Namespace NextGen

    Public Class NGDownloader
        Private ReadOnly Context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
        Private Current As WebRequest
        Private Stopped As Boolean

        Public ReadOnly Property Files As New List(Of FileInfo)
        Public Property SupportsProgress As Boolean
        Public Property LocalDirectory As String
        Public ReadOnly Property CurrentFilePercentage As Double

        Public Event ProgressChanged As EventHandler
        ''' <summary>
        ''' Raised when the files are done, or when one fails; then CurrentFilePercentage stays below 100.
        ''' Not raised after Stop.
        ''' </summary>
        Public Event Completed As EventHandler

        Public Class FileInfo
            Public ReadOnly Property Url As String

            Public Sub New(url As String)
                Me.Url = url
            End Sub
        End Class

        Public Sub New(supportsProgress As Boolean)
            Me.SupportsProgress = supportsProgress
        End Sub

        Public Sub Start()
            Stopped = False
            Directory.CreateDirectory(LocalDirectory)
            Dim queue = Files.ToList()
            ThreadPool.QueueUserWorkItem(Sub() Download(queue))
        End Sub

        Public Sub [Stop]()
            Stopped = True
            Current?.Abort()
        End Sub

        ' Runs in the background.
        Private Sub Download(queue As List(Of FileInfo))
            Try
                For Each file In queue
                    Post(0, False)
                    Current = WebRequest.Create(file.Url)
                    Dim target = Path.Combine(LocalDirectory, Path.GetFileName(New Uri(file.Url).LocalPath))
                    Using response = Current.GetResponse(), input = response.GetResponseStream(), output = IO.File.Create(target)
                        Dim buffer(65535) As Byte, done As Long
                        Dim read = input.Read(buffer, 0, buffer.Length)
                        Do While read > 0
                            output.Write(buffer, 0, read)
                            done += read
                            If response.ContentLength > 0 Then Post(done * 100 / response.ContentLength, SupportsProgress)
                            read = input.Read(buffer, 0, buffer.Length)
                        Loop
                    End Using
                    Post(100, SupportsProgress)
                Next
            Catch ex As Exception When TypeOf ex Is WebException OrElse TypeOf ex Is IOException OrElse TypeOf ex Is UriFormatException
            End Try
            If Not Stopped Then Context.Post(Sub(state) RaiseEvent Completed(Me, EventArgs.Empty), Nothing)
        End Sub

        Private Sub Post(percentage As Double, report As Boolean)
            Context.Post(Sub(state)
                             _CurrentFilePercentage = percentage
                             If report AndAlso Not Stopped Then RaiseEvent ProgressChanged(Me, EventArgs.Empty)
                         End Sub, Nothing)
        End Sub
    End Class

End Namespace
