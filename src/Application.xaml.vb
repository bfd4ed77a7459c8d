Imports System.Windows

Namespace Jalreza.eGK.Install
Public Class Application

    ' Application-level events, such as Startup, Exit, and DispatcherUnhandledException
    ' can be handled in this file.
    Private Sub Application_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup

    End Sub

    ''' <summary>
    ''' DebuggerHidden keeps the debugger from stepping into this getter.
    ''' </summary>
    Friend ReadOnly Property Info() As Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        <System.Diagnostics.DebuggerHidden()>
        Get
            ' Builds a new AssemblyInfo on every read, from this installer's own assembly
            ' attributes.
            Return New Global.Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Global.System.Reflection.Assembly.GetExecutingAssembly())
        End Get
    End Property

End Class
End Namespace
