''' <summary>
''' Downloads one of two named installers into a temp subfolder and launches it when done. On load
''' the folder is cleared, and the text of txtPreName selects the URL. Any other text closes the
''' form without downloading. ProgressChanged moves the bar, and Completed runs the installer from a
''' path that must match the file name at the end of its URL. Cancelling or closing the form stops
''' the download.
''' </summary>
Public Class PreDL

    Private WithEvents Downloader As New NextGen.NGDownloader(False)

    Private Sub PreDL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Errors from stopping are swallowed, so closing is never blocked.
            Downloader.Stop()
            Me.Close()
        Catch
        End Try
    End Sub

    Private Sub PreDL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Removes files from earlier runs; the error raised when the folder doesn't exist yet
            ' is ignored.
            My.Computer.FileSystem.DeleteDirectory(My.Computer.FileSystem.SpecialDirectories.Temp & "\Light\Prerequisites\", FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try

        With Downloader
            ' The comparison is exact and case-sensitive, and the same strings must appear in
            ' Downloader_Completed.
            If txtPreName.Text = "Microsoft Visual C++ Redistributable 2008" Then
                .Files.Clear()
                .Files.Add(New NextGen.NGDownloader.FileInfo("https://download.microsoft.com/download/1/1/1/1116b75a-9ec3-481a-a3c8-1777b5381140/vcredist_x86.exe"))
                .SupportsProgress = True
                ' The trailing backslash is kept so file names join directly onto this path.
                .LocalDirectory = My.Computer.FileSystem.SpecialDirectories.Temp & "\Light\Prerequisites\"

                .Start()
            ElseIf txtPreName.Text = "Apple QuickTime" Then
                .Files.Clear()
                .Files.Add(New NextGen.NGDownloader.FileInfo("https://appldnld.apple.com/QuickTime/041-9648.20130522.Rftg5/QuickTimeInstaller.exe"))
                .SupportsProgress = True
                .LocalDirectory = My.Computer.FileSystem.SpecialDirectories.Temp & "\Light\Prerequisites\"

                .Start()
            Else
                Me.Close()
            End If
        End With
    End Sub

    Private Sub Downloader_ProgressChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Downloader.ProgressChanged
        ' Math.Round uses banker's rounding, so 42.5 becomes 42 and 43.5 becomes 44.
        RadProgressBar1.Value1 = Math.Round(Downloader.CurrentFilePercentage)
    End Sub

    Private Sub Downloader_Completed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Downloader.Completed
        Try
            If txtPreName.Text = "Microsoft Visual C++ Redistributable 2008" Then
                ' The form is hidden before launch, and if Process.Start throws, for example
                ' because the file is missing, the Catch closes it.
                Me.Hide()
                Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp & "\Light\Prerequisites\vcredist_x86.exe")
            ElseIf txtPreName.Text = "Apple QuickTime" Then
                Me.Hide()
                Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp & "\Light\Prerequisites\QuickTimeInstaller.exe")
            End If

        Catch
            Me.Close()
        End Try
    End Sub

    Private Sub RadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadButton1.Click
        Downloader.Stop()
        ' Closing also raises FormClosing, which calls Stop a second time inside its own Try.
        Me.Close()
    End Sub
End Class
