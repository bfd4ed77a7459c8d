' Carries a token record between the client and an XML web service: content, a client ID, a
' creation time held as text, the request IP, a dirty flag and a user session identifier,
' serialized as elements in Order 0 to 5. Each setter stores into its private field and then
' raises PropertyChanged with the property's name through RaisePropertyChanged, which is the only
' place the event is fired.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Jalreza.eGK.Install.ws.prod
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pritetia.de/")>  _
Partial Public Class Token
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private contentField As String
    
    Private clientIDField As String
    
    ''' <summary>
    ''' Kept as a string, so no date parsing or format check happens here; the text is stored
    ''' exactly as received.
    ''' </summary>
    Private createdField As String
    
    Private requestIPField As String
    
    ''' <summary>
    ''' A plain Boolean rather than a nullable one, so it is always written, and a missing element
    ''' leaves it False after deserializing.
    ''' </summary>
    Private isDirtyField As Boolean
    
    Private userSessionIdentifierField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Content() As String
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
            Me.RaisePropertyChanged("Content")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ClientID() As String
        Get
            Return Me.clientIDField
        End Get
        Set
            Me.clientIDField = value
            Me.RaisePropertyChanged("ClientID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Created() As String
        Get
            Return Me.createdField
        End Get
        Set
            Me.createdField = value
            Me.RaisePropertyChanged("Created")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property RequestIP() As String
        Get
            Return Me.requestIPField
        End Get
        Set
            Me.requestIPField = value
            Me.RaisePropertyChanged("RequestIP")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property IsDirty() As Boolean
        Get
            Return Me.isDirtyField
        End Get
        Set
            Me.isDirtyField = value
            ' Raised on every assignment, even when the flag keeps its value.
            Me.RaisePropertyChanged("IsDirty")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property UserSessionIdentifier() As String
        Get
            Return Me.userSessionIdentifierField
        End Get
        Set
            Me.userSessionIdentifierField = value
            Me.RaisePropertyChanged("UserSessionIdentifier")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The local copy guards against a handler being removed between the Nothing check and the
        ' call.
        Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' No subscribers means nothing is raised and the setter only stores.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
