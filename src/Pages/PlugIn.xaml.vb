Namespace Jalreza.eGK.Install
''' <summary>
''' Interaction logic for PlugIn.xaml
''' </summary>
Partial Public Class PlugIn

End Class
End Namespace
