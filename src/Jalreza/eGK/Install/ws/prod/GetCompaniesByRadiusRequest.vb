Option Strict On
Option Explicit On

Namespace Jalreza.eGK.Install.ws.prod
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetCompaniesByRadius", WrapperNamespace:="https://careportal.example/", IsWrapped:=true)>  _
Partial Public Class GetCompaniesByRadiusRequest
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=0)>  _
    Public _Token As Token
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=1)>  _
    Public _SearchCriteria As String
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=2)>  _
    Public _CompanyType As Jalreza.eGK.Install.ws.prod.CompanyType
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=3)>  _
    Public _ZipCode As String
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=4)>  _
    Public _Radius As Integer
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=5)>  _
    Public _Selector As String()
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=6)>  _
    Public _Limit As Integer
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=7)>  _
    Public _Skip As Integer
    
    ''' <summary>
    ''' Every field starts at its default: _Token, _SearchCriteria, _ZipCode and _Selector are
    ''' Nothing, _Radius, _Limit and _Skip are 0, and _CompanyType holds the enum's default. The
    ''' caller fills the fields before sending, and WCF writes them inside a GetCompaniesByRadius
    ''' wrapper in their Order, from _Token at 0 to _Skip at 7.
    ''' </summary>
    Public Sub New()
        ' _Radius, _Limit and _Skip are plain Integers, so they are always sent. Leaving them
        ' unset sends 0 rather than leaving them out.
        MyBase.New
    End Sub
End Class
End Namespace
