' Restarts the computer with no delay through shutdown.exe when the restart button is clicked.
Namespace Jalreza.eGK.Install
Public Class InstallationsBestaetigung
    Private Sub ButtonNeuStart_Click(sender As Object, e As RoutedEventArgs) Handles ButtonNeuStart.Click
        Process.Start("shutdown.exe", "-r -t 0")
    End Sub
End Class
End Namespace
