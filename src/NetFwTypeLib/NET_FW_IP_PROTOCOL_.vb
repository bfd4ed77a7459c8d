Namespace NetFwTypeLib

''' <summary>
''' Values as the firewall type library numbers them; TCP is IP protocol 6.
''' </summary>
Public Enum NET_FW_IP_PROTOCOL_
    NET_FW_IP_PROTOCOL_TCP = 6
End Enum

End Namespace
