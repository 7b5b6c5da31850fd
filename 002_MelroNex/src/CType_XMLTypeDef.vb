''' <summary>
''' Enumerates memory-map access modes and Modbus write modes.
''' </summary>
Public Enum MemoryMapReadWrite
    None = 0
    Read = 1
    Write = 2
    ''' <summary>
    ''' 3 is Read (1) plus Write (2).
    ''' </summary>
    ReadWrite = 3
End Enum

'xml richiede 0 based
Public Enum ModBusWriteMode
    SingleWord = 0
    MultiWord = 1
End Enum
