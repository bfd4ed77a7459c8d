Option Strict On
Option Explicit On

Namespace Jalreza.eGK.Install.ws.prod
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3761.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://pritetia.de/")>  _
Partial Public Class EmployeeItemWS
    Inherits Object
End Class
End Namespace
