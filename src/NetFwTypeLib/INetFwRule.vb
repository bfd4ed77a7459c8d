Namespace NetFwTypeLib

''' <summary>
''' The GUID identifies the COM interface, and because it binds through IDispatch only, any member
''' declared here is called late-bound rather than by vtable order.
''' </summary>
<System.Runtime.InteropServices.ComImport, _
 System.Runtime.InteropServices.Guid("AF230D27-BABA-4E42-ACED-F524F22CFCE2"), _
 System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), _
 System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)> _
Public Interface INetFwRule
End Interface

End Namespace
