''' <summary>
''' Selects serial or TCP/IP communication; SerialPort is an alias sharing Rs232's value 0.
''' </summary>
Public Enum CommType
    Rs232
    TcpIp
    SerialPort = Rs232
End Enum
