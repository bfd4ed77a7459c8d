' Runs a Windows service install from a WPF page. Clicking start queues ProcessQueue on the
' dispatcher, which writes the service's config file, runs the C++ runtime installer, removes any
' existing copy of the service and then runs its install script. Each stage that fails appends its
' message to LabelError and its stack trace to the console log, and a failure in either of the
' first two stops the queue. A second queued action then navigates to the confirmation page only
' while LabelError is still empty, so LabelError is the state that links the install to the
' navigation.
Imports System.Windows
Imports System.Windows.Controls
Imports NetFwTypeLib
Imports System.ServiceProcess

Namespace Jalreza.eGK.Install
''' <summary>
''' Interaction logic for Summary.xaml
''' </summary>
Public Class Summary
    Inherits Page

    ''' <summary>
    ''' Scans all installed services on each access and returns the first whose name matches exactly
    ''' and case-sensitively; Nothing means not installed, which lets InstallService skip the
    ''' uninstall.
    ''' </summary>
    Private ReadOnly Property eGKService() As ServiceController
        Get
            For Each service In ServiceController.GetServices()
                If service.ServiceName.Equals("ID100Service") Then
                    Return service
                End If
            Next
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' The line break goes before the text, so each message starts its own line and the log begins
    ''' with an empty line when the block starts empty.
    ''' </summary>
    Private Sub WriteConsole(ByVal s As String)
        TextBlockConsole.Text &= vbNewLine & s
    End Sub

    ''' <summary>
    ''' Blocks the calling thread, which here is the UI thread, until the script exits. A nonzero
    ''' exit code throws, so the install stops with an error instead of reporting success.
    ''' </summary>
    Private Shared Sub ExecInstallBatchFile()
        Dim psi As New ProcessStartInfo()
        psi.CreateNoWindow = True
        psi.FileName = "C:\Services\Jalreza\eGK\id100service\install.bat"
        Using proc As Process = Process.Start(psi)
            proc.WaitForExit()
            If proc.ExitCode <> 0 Then Throw New Exception($"{psi.FileName} endete mit dem Exit-Code {proc.ExitCode}.")
        End Using
    End Sub

    ''' <summary>
    ''' Same blocking run and exit-code rule as the install script; when it throws, InstallService
    ''' stops before the reinstall.
    ''' </summary>
    Private Shared Sub ExecUninstallBatchFile()
        Dim psi As New ProcessStartInfo()
        psi.CreateNoWindow = True
        psi.FileName = "C:\Services\Jalreza\eGK\id100service\uninstall.bat"
        Using proc As Process = Process.Start(psi)
            proc.WaitForExit()
            If proc.ExitCode <> 0 Then Throw New Exception($"{psi.FileName} endete mit dem Exit-Code {proc.ExitCode}.")
        End Using
    End Sub

    Private Sub CreateServiceConfigFile()
        Dim contentWriter As System.IO.StreamWriter
        ' Creates the file or truncates an existing one, and throws if the folder does not exist
        ' yet.
        contentWriter = System.IO.File.CreateText("C:\Services\Jalreza\eGK\id100service\config.txt")
        ' The same port, 5724, is opened by AddFirewallRule.
        contentWriter.WriteLine("Port=5724")
        contentWriter.WriteLine("CallBrowser=True")
        ' BrowserCommand is written only when one of the two browser options is selected; with
        ' neither, the line is absent.
        If SelectedBrowser = BrowserOption.Chrome Then
            contentWriter.WriteLine($"BrowserCommand={ChromePath}")
        End If
        If SelectedBrowser = BrowserOption.Firefox Then
            contentWriter.WriteLine($"BrowserCommand={FirefoxPath}")
        End If


        Dim serviceUrl As String = $"https://web.jalreza.de/id100/compid{gCompanyItem.ID}/"
        contentWriter.WriteLine($"URL={serviceUrl}")
        contentWriter.WriteLine("AppendCardId=True")
        ' For an ID of 42 the URL path ends in compid42/; GetLeftPart(UriPartial.Authority) keeps
        ' only scheme and host, so AllowOrigin is identical for every company.
        contentWriter.WriteLine($"AllowOrigin={New Uri(serviceUrl).GetLeftPart(UriPartial.Authority)}")
        contentWriter.Close()
    End Sub

    Private Sub CreateFolderStructure()
        WriteConsole("Ich erstelle die benötigen Ordner/Dateien...")
        CreateServiceConfigFile()
    End Sub

    ''' <summary>
    ''' When the service is found, the uninstall script must succeed before the install script runs;
    ''' any script failure throws to ProcessQueue and the later success messages are never written.
    ''' </summary>
    Private Sub InstallService()
        WriteConsole("Ich suche nach installierten Diensten...")
        If Not IsNothing(eGKService) Then
            WriteConsole("Der Dienst eGK muss deinstalliert werden. Ich mach das schon...")
            ExecUninstallBatchFile()
            WriteConsole("Der Dienst eGK wurde erfolgreich deinstalliert.")
            WriteConsole("Nun werde ich ihn erneut installieren...")
        Else
            WriteConsole("Ich installiere nun den eGK Dienst...")
        End If
        ExecInstallBatchFile()
        WriteConsole("Erledigt :)")
        WriteConsole("Der Dienst wird gestartet...")
        WriteConsole("Prima ;)")
        WriteConsole("Die Installation wurde erfolgreich durchgeführt")
    End Sub

    ''' <summary>
    ''' Blocks until the installer exits; its exit code is not read, so only a failure to start the
    ''' process, such as a missing file, throws into ProcessQueue.
    ''' </summary>
    Private Sub InstallMicrosoftRedistributableC()
        WriteConsole("Microsoft C++ Run-Time wird installiert...")
        Dim psi As New ProcessStartInfo()
        psi.CreateNoWindow = True
        psi.Arguments = "/qb!"
        psi.FileName = Environment.GetEnvironmentVariable("ProgramFiles") & "\jalreza GmbH\jalreza IDENTOS\Microsoft_VC90\vcredist_x86.exe"
        Dim proc As Process = Process.Start(psi)
        proc.WaitForExit()
    End Sub

    ''' <summary>
    ''' Ends every running process named msiexec, whichever installation it belongs to.
    ''' </summary>
    Private Sub KillMSI()
        Dim msi() As Process = Process.GetProcessesByName("msiexec")
        For Each proc In msi
            proc.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Builds an enabled TCP rule for port 5724 that applies to the profiles active at the moment
    ''' of the call, so profiles that become active later are not covered.
    ''' </summary>
    Private Sub AddFirewallRule()

        Dim fwPolicy As INetFwPolicy2 = Activator.CreateInstance(Type.GetTypeFromProgID("HNetCfg.FwPolicy2"))

        Dim currentProfiles As Integer = fwPolicy.CurrentProfileTypes

        ' Let's create a new rule
        Dim inboundRule As INetFwRule2
        inboundRule = Activator.CreateInstance(Type.GetTypeFromProgID("HNetCfg.FWRule"))
        inboundRule.Enabled = True
        inboundRule.LocalPorts = "5724"
        inboundRule.Protocol = NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_TCP
        inboundRule.Profiles = currentProfiles

        ' Get the Firewall policy object.
        Dim policy As INetFwPolicy2
        policy = Activator.CreateInstance(Type.GetTypeFromProgID("HNetCfg.FwPolicy2"))

        ' Add the rule to the firewall.
        policy.Rules.Add(inboundRule)
    End Sub

    Private Sub StartId100Server()
        Dim startInfo As New ProcessStartInfo() With {
                .CreateNoWindow = True,
                .FileName = "C:\Services\Jalreza\eGK\id100service\",
                .UseShellExecute = False,
                .WindowStyle = ProcessWindowStyle.Hidden
            }

        Using proc As Process = Process.Start(startInfo)
            proc.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' Each stage has its own handler so its error is recorded, and the Return in the first two
    ''' keeps later stages from running after a failure.
    ''' </summary>
    Private Sub ProcessQueue()
        Try
            CreateFolderStructure()
        Catch ex As Exception
            LabelError.Text &= ex.Message & vbNewLine
            WriteConsole("ERROR")
            WriteConsole(ex.StackTrace)
            Return
        End Try

        Try
            InstallMicrosoftRedistributableC()
        Catch ex As Exception
            LabelError.Text &= ex.Message & vbNewLine
            WriteConsole("ERROR")
            WriteConsole(ex.StackTrace)
            Return
        End Try

        Try
            InstallService()
            ' Reached only when InstallService returned without throwing.
            Dim countDown As New NeuStartCountDown()
            countDown.Show()
        Catch ex As Exception
            LabelError.Text &= ex.Message & vbNewLine
            WriteConsole("ERROR")
            WriteConsole(ex.StackTrace)
        End Try

    End Sub

    Private Sub Summary_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        ' Hidden keeps the panels' layout space, unlike Collapsed; the authorized panel is shown
        ' only when gCompanyItem is set.
        StackPanelAuthorized.Visibility = Visibility.Hidden
        StackPanelNonAuthorized.Visibility = Visibility.Visible

        If gCompanyItem IsNot Nothing Then
            StackPanelAuthorized.Visibility = Visibility.Visible
            StackPanelNonAuthorized.Visibility = Visibility.Hidden
        End If
    End Sub

    Private Sub ButtonStartInstall_Click(sender As Object, e As RoutedEventArgs) Handles ButtonStartInstall.Click
        ' The install is queued on this dispatcher and starts only after this handler returns. The
        ' navigation is queued behind it and runs only when the install wrote no error, so a
        ' failed install stays on this page with its error and log.
        Dispatcher.BeginInvoke(New Action(AddressOf ProcessQueue))
        ' Disabled at once, so a second click cannot queue another install before the first one
        ' has run.
        ButtonStartInstall.IsEnabled = False
        ' Without an enclosing frame no navigation is queued, and the page stays where it is after
        ' the install.
        Dim frame = FirstFloor.ModernUI.Windows.Navigation.NavigationHelper.FindFrame(Nothing, Me)
        If frame IsNot Nothing Then
            Dispatcher.BeginInvoke(New Action(Sub() If LabelError.Text = String.Empty Then frame.Source = New Uri("/Pages/InstallationsBestaetigung.xaml", UriKind.Relative)))
        End If
    End Sub

    Private Sub ButtonLog_Click(sender As Object, e As RoutedEventArgs) Handles ButtonLog.Click
        ' The caption is switched together with the visibility, so it always names the action the
        ' next click performs.
        If TextBlockConsole.Visibility = Visibility.Collapsed Then
            TextBlockLogEinsehen.Text = "Log ausblenden"
            TextBlockConsole.Visibility = Visibility.Visible
        Else
            TextBlockLogEinsehen.Text = "Log einsehen"
            TextBlockConsole.Visibility = Visibility.Collapsed
        End If

    End Sub

End Class
End Namespace
