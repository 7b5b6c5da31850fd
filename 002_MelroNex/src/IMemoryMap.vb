''' <summary>
''' Contract for adding, filling and reading memory maps, including auxiliary maps driven by lists
''' of command strings.
''' </summary>
Interface IMemoryMap
    Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite)
    Sub FillMap()
    Sub GetMap()
    Sub GetMapAux(ByVal ListCommand As List(Of String))
    Sub FillMapAux(ByVal ListCommand As List(Of String))

End Interface
