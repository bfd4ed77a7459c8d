Option Strict On
Option Explicit On

Namespace Jalreza.eGK.Install.ws.prod
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pritetia.de/")>  _
Partial Public Class CompanyItemWS
    Inherits Object
    
    ''' <summary>
    ''' Every property below carries an XmlElement Order, from 0 for ID up to 6 for Phone, and the
    ''' serializer writes and expects elements in that sequence. XmlSerializer rejects a type where
    ''' some elements have an Order and others don't, so a new property needs one too.
    ''' </summary>
    Private idField As Integer
    
    ''' <summary>
    ''' EC and the other string fields stay Nothing until they are set or deserialised, so a missing
    ''' element leaves them Nothing rather than empty.
    ''' </summary>
    Private eCField As String
    
    Private nameField As String
    
    Private addressField As String
    
    Private zipField As String
    
    Private cityField As String
    
    Private phoneField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ID() As Integer
        Get
            ' An absent ID element leaves this Integer at 0, which can't be told apart from a real
            ' ID of 0.
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property EC() As String
        Get
            Return Me.eCField
        End Get
        Set
            ' The setters store the value exactly as given, with no check on length or format, so
            ' empty strings and Nothing pass straight through.
            Me.eCField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Address() As String
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Zip() As String
        Get
            Return Me.zipField
        End Get
        Set
            Me.zipField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
End Class
End Namespace
