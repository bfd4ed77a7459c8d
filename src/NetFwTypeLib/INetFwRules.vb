' Dispatch-only COM rule collection that can be enumerated through IEnumerable and extended with
' Add, which passes the rule as a COM interface pointer.
Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

<ComImport, _
 Guid("9C4C6277-5027-441E-AFAE-CA1F542DA009"), _
 InterfaceType(ComInterfaceType.InterfaceIsIDispatch), _
 TypeLibType(TypeLibTypeFlags.FDispatchable)> _
Public Interface INetFwRules
    Inherits IEnumerable
    <DispId(2)>
    Sub Add(<[In], MarshalAs(UnmanagedType.Interface)> rule As INetFwRule)
End Interface

End Namespace
