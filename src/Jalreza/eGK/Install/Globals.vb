Imports Jalreza.eGK.Install.ws.prod

Namespace Jalreza.eGK.Install
''' <summary>
''' State the wizard's pages share: the company confirmed by the product key check, the chosen
''' browser, and the connection to the company web service.
''' </summary>
Public Module Globals

    Public Enum BrowserOption
        None
        Chrome
        Firefox
    End Enum

    Public gCompanyItem As CompanyItemWS

    Public SelectedBrowser As BrowserOption

    Private Const AppPathsKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\"

    ''' <summary>
    ''' The executable that Windows registers for chrome.exe; Nothing where it is not installed.
    ''' </summary>
    Public ReadOnly Property ChromePath As String
        Get
            Return Microsoft.Win32.Registry.GetValue(AppPathsKey & "chrome.exe", "", Nothing)
        End Get
    End Property

    Public ReadOnly Property FirefoxPath As String
        Get
            Return Microsoft.Win32.Registry.GetValue(AppPathsKey & "firefox.exe", "", Nothing)
        End Get
    End Property

    ''' <summary>
    ''' A new client on every read, since a faulted client keeps failing. Binding and address come
    ''' from the configured client endpoint, read here rather than by WCF, which on Mono can't look
    ''' the contract up by its configuration name in an assembly that holds WPF types.
    ''' </summary>
    Public ReadOnly Property JalrezaSoapClient As CompanySoapClient
        Get
            Dim endpoint = CType(ConfigurationManager.GetSection("system.serviceModel/client"), ClientSection).Endpoints(0)
            Return New CompanySoapClient(New BasicHttpBinding(endpoint.BindingConfiguration), New EndpointAddress(endpoint.Address))
        End Get
    End Property

    Public ReadOnly Property JalrezaToken As Token
        Get
            Return JalrezaSoapClient.RequestAuthToken(MySettings.Default.ServiceUserName, MySettings.Default.ServicePassword)
        End Get
    End Property

End Module
End Namespace
