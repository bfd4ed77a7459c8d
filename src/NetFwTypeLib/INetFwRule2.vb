' Dispatch-only COM interface extending INetFwRule with protocol, local ports, enabled flag and
' profiles; each property is resolved by its dispatch ID, so these numbers must match the COM
' object's.
Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

<ComImport, _
 Guid("9C27C8DA-189B-4DDE-89F7-8B39A316782C"), _
 InterfaceType(ComInterfaceType.InterfaceIsIDispatch), _
 TypeLibType(TypeLibTypeFlags.FDispatchable)> _
Public Interface INetFwRule2
    Inherits INetFwRule
    <DispId(5)>
    Property Protocol() As Integer
    <DispId(6)>
    Property LocalPorts() As String
    <DispId(14)>
    Property Enabled() As Boolean
    <DispId(16)>
    Property Profiles() As Integer
End Interface

End Namespace
