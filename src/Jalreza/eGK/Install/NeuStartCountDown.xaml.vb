Imports System.Windows.Threading

Namespace Jalreza.eGK.Install
''' <summary>
''' Counts down from 30 seconds on screen and then restarts Windows, unless the user restarts sooner
''' with the button.
''' </summary>
Public Class NeuStartCountDown
    ''' <summary>
    ''' Kept as a field so the tick handler can stop the same timer it runs in.
    ''' </summary>
    Dim _timer As DispatcherTimer
    ''' <summary>
    ''' Remaining time, read and then lowered by one second on each tick.
    ''' </summary>
    Dim _time As TimeSpan
    Private Sub NeuStartCountDown_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' Only the other browser's warning is hidden; any other value leaves both visible.
        Select Case SelectedBrowser
            Case BrowserOption.Chrome
                FireFoxWarning.Visibility = Windows.Visibility.Hidden
            Case BrowserOption.Firefox
                ChromeWarning.Visibility = Windows.Visibility.Hidden
        End Select
        ' The first tick comes one second after start and shows 30.
        _time = TimeSpan.FromSeconds(30)
        ' Ticks once a second on the application's dispatcher.
        _timer = New DispatcherTimer(New TimeSpan(0, 0, 1), DispatcherPriority.Normal, Sub()
                                                                                           ' Starting at 30, the display counts 30 down to 01,
                                                                                           ' and the 31st tick finds zero seconds and restarts.
                                                                                           If _time.Seconds = 0 Then
                                                                                               ' Stopping first keeps later ticks from launching
                                                                                               ' shutdown.exe again.
                                                                                               _timer.Stop()
                                                                                               Process.Start("shutdown.exe", "-r -t 0")
                                                                                               ' Leaving here skips the text update, so the display
                                                                                               ' stays at 01 while Windows restarts.
                                                                                               Exit Sub
                                                                                           End If
                                                                                           ' "ss" pads to two digits, so 9 seconds shows "09".
                                                                                           TextBoxCountDown.Text = _time.ToString("ss")
                                                                                           If _time = TimeSpan.Zero Then _timer.Stop()
                                                                                           ' Adding minus one second lowers the remaining time;
                                                                                           ' thirty ticks take it from 30 to zero.
                                                                                           _time = _time.Add(TimeSpan.FromSeconds(-1))
                                                                                       End Sub, Application.Current.Dispatcher)
        ' Nothing is shown or counted until this call.
        _timer.Start()
    End Sub

    Private Sub ButtonNeuStart_Click(sender As Object, e As RoutedEventArgs) Handles ButtonNeuStart.Click
        ' Runs the same restart command as the timer, so the user need not wait for the countdown.
        Process.Start("shutdown.exe", "-r -t 0")
    End Sub

End Class
End Namespace
