''' <summary>
''' A tab of downloads: each address added is downloaded into the Downloads folder in the user's
''' profile, and its line shows the percentage, then Done, or Failed.
''' </summary>
Public Class Downloader
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        If txtURL.Text = "" Then Exit Sub
        Dim item As ListViewItem = lstDownloads.Items.Add(txtURL.Text)
        Dim download As New NextGen.NGDownloader(True)

        item.SubItems.Add("0%")
        download.Files.Add(New NextGen.NGDownloader.FileInfo(txtURL.Text))
        download.LocalDirectory = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\"
        AddHandler download.ProgressChanged, Sub() item.SubItems(1).Text = Math.Round(download.CurrentFilePercentage) & "%"
        AddHandler download.Completed, Sub() item.SubItems(1).Text = If(download.CurrentFilePercentage = 100, "Done", "Failed")
        download.Start()
    End Sub
End Class
