''' <summary>
''' absent is explicitly -1. unavailable is 0, so an unset PortStatus reads as unavailable.
''' </summary>
Public Enum PortStatus
    unavailable
    available
    absent = -1
End Enum

Public Enum CommType
    Rs232
    TcpIp
End Enum
