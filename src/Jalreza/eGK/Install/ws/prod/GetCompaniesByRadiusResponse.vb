Option Strict On
Option Explicit On

Namespace Jalreza.eGK.Install.ws.prod
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(WrapperName:="GetCompaniesByRadiusResponse", WrapperNamespace:="https://careportal.example/", IsWrapped:=true)>  _
Partial Public Class GetCompaniesByRadiusResponse
    
    '''<remarks/>
    <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="https://careportal.example/", Order:=0)>  _
    Public GetCompaniesByRadiusResult As System.Data.DataSet()
    
    ''' <summary>
    ''' GetCompaniesByRadiusResult starts as Nothing, and WCF fills it from the reply's wrapper as
    ''' an array of DataSets. Readers need to allow for both Nothing and an empty array.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
End Class
End Namespace
