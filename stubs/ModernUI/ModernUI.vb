' Stand-in for the Modern UI for WPF library (FirstFloor.ModernUI), which no package registry here
' serves. It holds only the members the installer calls: a plain Window, a Frame, and the lookup of
' the frame that holds a page.

<Assembly: XmlnsDefinition("http://firstfloorsoftware.com/ModernUI", "FirstFloor.ModernUI.Windows.Controls")>

Namespace FirstFloor.ModernUI.Windows.Controls
    Public Class ModernWindow
        Inherits Window
    End Class

    ''' <summary>
    ''' Shows the page whose URI is set in Source, as its base Frame does.
    ''' </summary>
    Public Class ModernFrame
        Inherits Frame
    End Class
End Namespace

Namespace FirstFloor.ModernUI.Windows.Navigation
    Public NotInheritable Class NavigationHelper
        ''' <summary>
        ''' Walks up the visual tree from context to the first ModernFrame, named name where a name
        ''' is given. Nothing when none holds context.
        ''' </summary>
        Public Shared Function FindFrame(name As String, context As FrameworkElement) As Controls.ModernFrame
            Dim element As DependencyObject = context
            While element IsNot Nothing
                Dim frame = TryCast(element, Controls.ModernFrame)
                If frame IsNot Nothing AndAlso (name Is Nothing OrElse frame.Name = name) Then Return frame
                element = VisualTreeHelper.GetParent(element)
            End While
            Return Nothing
        End Function
    End Class
End Namespace
