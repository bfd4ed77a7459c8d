' Holds one address record exchanged with an XML web service, serialized by XmlSerializer as nine
' elements in the fixed sequence set by each property's Order value. Each property is backed by a
' private field. Every setter stores the value and then calls RaisePropertyChanged with the
' property's own name, so listeners see each assignment, including ones that store an unchanged
' value. The class is Partial, so other members can sit in another declaration of it.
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
Partial Public Class AddressItemWS
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nullable so the record can carry no ID; because its element sets IsNullable, Nothing is
    ''' written as an empty element marked xsi:nil rather than being left out.
    ''' </summary>
    Private idField As System.Nullable(Of Integer)
    
    Private labelField As String
    
    ''' <summary>
    ''' The string elements here set no IsNullable, so a field left as Nothing is omitted from the
    ''' XML entirely, while an empty string still writes an empty element.
    ''' </summary>
    Private addressField As String
    
    Private zipField As String
    
    Private cityField As String
    
    Private countryField As String
    
    ''' <summary>
    ''' Three states, True, False or Nothing, and Nothing serializes as xsi:nil just like ID.
    ''' </summary>
    Private standardField As System.Nullable(Of Boolean)
    
    Private additionField As String
    
    ''' <summary>
    ''' Same nullable handling as ID; at Order 8 it is the last element written.
    ''' </summary>
    Private personIDField As System.Nullable(Of Integer)
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
    Public Property ID() As System.Nullable(Of Integer)
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            ' The name must match the property name exactly, because listeners use it to decide
            ' what to refresh; a misspelt name raises no error and only leaves them stale.
            Me.RaisePropertyChanged("ID")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
            Me.RaisePropertyChanged("Label")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Address() As String
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Zip() As String
        Get
            Return Me.zipField
        End Get
        Set
            Me.zipField = value
            Me.RaisePropertyChanged("Zip")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
            Me.RaisePropertyChanged("City")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
            Me.RaisePropertyChanged("Country")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
    Public Property Standard() As System.Nullable(Of Boolean)
        Get
            Return Me.standardField
        End Get
        Set
            Me.standardField = value
            Me.RaisePropertyChanged("Standard")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property Addition() As String
        Get
            Return Me.additionField
        End Get
        Set
            Me.additionField = value
            Me.RaisePropertyChanged("Addition")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
    Public Property PersonID() As System.Nullable(Of Integer)
        Get
            Return Me.personIDField
        End Get
        Set
            Me.personIDField = value
            Me.RaisePropertyChanged("PersonID")
        End Set
    End Property
    
    ''' <summary>
    ''' Its hidden backing delegate, PropertyChangedEvent, is what RaisePropertyChanged reads below.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copies the delegate to a local first, so a handler removed on another thread between the
        ' check and the call cannot turn the call into a null invocation.
        Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing, and a setter only stores its value.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
