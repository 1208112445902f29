' Handles application-wide events. When the network is lost it shows a notice on the main browser
' window. Startup sets rendering and cross-thread options, and on Mono it routes System.Net's
' availability event into the same handler. An unhandled exception is written to a desktop text
' file, and then an error dialog is shown.
Imports DevComponents.DotNetBar
Imports Telerik.WinControls

Namespace My

Partial Friend Class MyApplication

    Private Sub MyApplication_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
        ' Only a loss of connectivity reacts; regaining the network does nothing.
        If Not e.IsNetworkAvailable = True Then My.Forms.MainBrowser.MsgLossInternet.Show()
    End Sub

    Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        Control.CheckForIllegalCrossThreadCalls = False
        BarUtilities.UseTextRenderer = True
        ' Mono's Visual Basic runtime never raises NetworkAvailabilityChanged, so System.Net's event is
        ' handed on to it, on the main window's thread.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            AddHandler Net.NetworkInformation.NetworkChange.NetworkAvailabilityChanged, Sub(s, a) MainForm.BeginInvoke(Sub() MyApplication_NetworkAvailabilityChanged(s, New Devices.NetworkAvailableEventArgs(a.IsAvailable)))
        End If
    End Sub

    Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        ' The file name includes the current available virtual memory, so names usually differ
        ' between crashes; False overwrites any file with the same name.
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.Desktop & "\LightCrashLog" & My.Computer.Info.AvailableVirtualMemory & ".txt", e.Exception.ToString, False)
        RadMessageBox.SetThemeName("Windows8")
        RadMessageBox.Show("Light has crashed. :( A log file has been saved to your desktop. You can send it to us to allow us to better your experience of Light.", "Light", MessageBoxButtons.OK, RadMessageIcon.Error)
    End Sub

End Class

End Namespace
