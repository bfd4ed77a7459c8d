' Main ModernUI window that switches off always-on-top each time it is activated, letting other
' windows cover it.
Imports FirstFloor.ModernUI.Windows.Controls

Namespace Jalreza.eGK.Install
Partial Public Class MainWindow
    Inherits ModernWindow

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MainWindow_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Topmost = False
    End Sub

End Class
End Namespace
