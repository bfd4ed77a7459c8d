Imports FirstFloor.ModernUI.Windows.Navigation

Namespace Jalreza.eGK.Install
''' <summary>
''' Interaction logic for BrowserAuswahl.xaml
''' </summary>
Partial Public Class BrowserAuswahl

    Private Sub ButtonChrome_Click(sender As Object, e As RoutedEventArgs) Handles ButtonChrome.Click
        SelectBrowser(BrowserOption.Chrome)
    End Sub

    Private Sub ButtonFirefox_Click(sender As Object, e As RoutedEventArgs) Handles ButtonFirefox.Click
        SelectBrowser(BrowserOption.Firefox)
    End Sub

    ''' <summary>
    ''' The choice is stored in SelectedBrowser first, so it is already set when the summary page
    ''' loads.
    ''' </summary>
    Private Sub SelectBrowser(browser As BrowserOption)
        SelectedBrowser = browser
        ' FindFrame walks up the visual tree to a ModernFrame. Outside one, the choice stays
        ' stored but the page doesn't change.
        Dim frame = NavigationHelper.FindFrame(Nothing, Me)
        If frame IsNot Nothing Then frame.Source = New Uri("/Pages/Summary.xaml", UriKind.Relative)
    End Sub

End Class
End Namespace
