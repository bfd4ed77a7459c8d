' Authenticates a product key through the SOAP client and lets the user confirm the matching
' company. A successful lookup swaps the key-entry panel for a confirmation panel filled from the
' returned company, while a failed one shows an error label. Confirming copies the company into
' gCompanyItem and sends the hosting frame to the browser selection page. Cancelling restores the
' entry panel and clears the fields.
Imports System.Windows.Threading
Imports FirstFloor.ModernUI.Windows.Controls
Imports FirstFloor.ModernUI.Windows.Navigation
Imports Jalreza.eGK.Install.ws.prod
Namespace Jalreza.eGK.Install
''' <summary>
''' Interaction logic for EcodeEingabe.xaml
''' </summary>
Partial Public Class EcodeEingabe
    Inherits Windows.Controls.Page
    Dim _company As CompanyItemWS
    Private Sub CheckIdentität()
        LabelFehlermeldung.Content = String.Empty
        Try
            ' If this call throws, _company keeps the value from any earlier successful check.
            _company = JalrezaSoapClient.GetCompanyByECode(JalrezaToken, TextBoxEC.Text)
        Catch ex As Exception
            MsgBox("Ich konnte den jalrezaConnector nicht erreichen." & Environment.NewLine & "Wenden Sie sich an unseren Support.")
            Return
        End Try
        ' Success needs a non-null company whose ID evaluates as True; any other result counts as
        ' an unknown key.
        If _company IsNot Nothing AndAlso _company.ID Then
            StackProductKey.Visibility = Windows.Visibility.Collapsed
            TextBlockContent.Visibility = Windows.Visibility.Collapsed
            StackConfirm.Visibility = Windows.Visibility.Visible
            TextBlockTitel.Text = "Authentifizierungs-Ergebnis"
            ' The entered key is stored on the company, so it travels with it into gCompanyItem on
            ' confirmation.
            _company.EC = TextBoxEC.Text
            TextBoxFirmenName.Text = _company.Name
            TextBoxAdresse.Text = _company.Address
            TextBoxPlzOrt.Text = _company.Zip & " " & _company.City
            TextBoxTelefon.Text = "Tel: " & _company.Phone
        Else
            LabelFehlermeldung.Content = "Der Product Key konnte nicht authentifiziert werden."

        End If
    End Sub

    Private Sub ButtonIdentitaetCheck_Click(sender As Object, e As RoutedEventArgs) Handles ButtonIdentitaetCheck.Click
        ' BeginInvoke runs the check on the UI thread after this handler returns, and the service
        ' call still blocks the UI while it runs.
        Dispatcher.BeginInvoke(New Action(AddressOf CheckIdentität))
    End Sub

    Private Sub EcodeEingabe_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        _company = Nothing
    End Sub

    Private Sub ButtonConfirm_Click(sender As Object, e As RoutedEventArgs) Handles ButtonConfirm.Click
        gCompanyItem = _company
        ' If the page is not hosted in a ModernFrame, confirming stores the company but does not
        ' navigate.
        Dim frame As ModernFrame = NavigationHelper.FindFrame(Nothing, Me)
        If frame IsNot Nothing Then frame.Source = New Uri("/Pages/BrowserAuswahl.xaml", UriKind.Relative)
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As RoutedEventArgs) Handles ButtonCancel.Click
        LabelFehlermeldung.Content = String.Empty
        StackProductKey.Visibility = Windows.Visibility.Visible
        TextBlockTitel.Text = "Authentifizierung"
        TextBlockContent.Visibility = Windows.Visibility.Visible
        TextBoxEC.Text = String.Empty
        StackConfirm.Visibility = Windows.Visibility.Hidden
        TextBoxFirmenName.Text = String.Empty
        TextBoxAdresse.Text = String.Empty
        TextBoxPlzOrt.Text = String.Empty
        TextBoxTelefon.Text = String.Empty
    End Sub
End Class
End Namespace
