' Late-bound COM interface called only through IDispatch by the listed dispatch IDs, exposing the
' current profile types as an integer and a rules collection.
Imports System.Runtime.InteropServices

Namespace NetFwTypeLib

<ComImport, _
 Guid("98325047-C671-4174-8D81-DEFCD3F03186"), _
 InterfaceType(ComInterfaceType.InterfaceIsIDispatch), _
 TypeLibType(TypeLibTypeFlags.FDispatchable)> _
Public Interface INetFwPolicy2
    <DispId(1)>
    ReadOnly Property CurrentProfileTypes() As Integer
    <DispId(7)>
    ReadOnly Property Rules() As INetFwRules
End Interface

End Namespace
