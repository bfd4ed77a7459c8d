' Welcome page that on load fills TextBoxVersion with the working directory, the runtime version
' and a fixed label, and whose button navigates the enclosing frame to ECodeEingabe.xaml.
Imports System.Windows
Imports System.Windows.Controls

Namespace Jalreza.eGK.Install
Public Class Willkommen
    Inherits Page

    Private Sub Willkommen_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        ' Environment.Version is the running runtime's version, not this installer's.
        TextBoxVersion.Text = Environment.CurrentDirectory + Environment.NewLine + Environment.Version.ToString()
        TextBoxVersion.Text &= Environment.NewLine & "Jalreza.de"
    End Sub

    Private Sub ButtonIdentitaetCheck_Click(sender As Object, e As RoutedEventArgs) Handles ButtonIdentitaetCheck.Click
        Dim frame = FirstFloor.ModernUI.Windows.Navigation.NavigationHelper.FindFrame(Nothing, Me)
        ' With no frame found, the click does nothing.
        If frame IsNot Nothing Then
            frame.Source = New Uri("/Pages/ECodeEingabe.xaml", UriKind.Relative)
        End If
    End Sub


End Class
End Namespace
