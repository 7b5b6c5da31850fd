''' <summary>
''' Describes one block of instrument memory: a start address, a length in 16-bit words, an access
''' mode and a byte buffer sized for those words, plus a ValidMap flag set from outside. Each
''' instance also carries a module model wrapped in two CInstrBaseInfo objects. VerifyCompatibility
''' compares that model with a given instrument to decide whether the block applies to it.
''' </summary>
Public Class CMemoryMap

    ''' <summary>
    ''' Passed as the upper firmware bound by the constructors that take a single version.
    ''' </summary>
    Private Const MAX_VERSION_FIRMWARE As Byte = &H9

    Private m_Address As Short
    Private m_NumWord As Short
    Private m_MemoryMap As Byte()
    Private m_MemoryMapReadWrite As MemoryMapReadWrite
    Private m_CompatibilityFrom As CInstrBaseInfo
    Private m_CompatibilityTo As CInstrBaseInfo
    Private m_ValidMap As Boolean = False

    Public Sub New(ByVal address As Short, ByVal numWord As Short, ByVal ReadWriteMode As MemoryMapReadWrite, ByVal MainModuleModel As CInstrBaseInfo.MainModuleModel, ByVal firmwareVersion As Byte)
        InitClass(address, numWord, ReadWriteMode, MainModuleModel, firmwareVersion, MAX_VERSION_FIRMWARE)
    End Sub

    Public Sub New(ByVal address As Short, ByVal numWord As Short, ByVal ReadWriteMode As MemoryMapReadWrite, ByVal MainModuleModel As CInstrBaseInfo.MainModuleModel, ByVal firmwareVersionFrom As Byte, ByVal firmwareVersionTo As Byte)
        InitClass(address, numWord, ReadWriteMode, MainModuleModel, firmwareVersionFrom, firmwareVersionTo)
    End Sub

    ''' <summary>
    ''' Reinterprets the UShort bits as a Short through its bytes, so addresses above &amp;H7FFF
    ''' become negative; for example, &amp;HF000 is stored as -4096. AddressUShort reverses this.
    ''' </summary>
    Public Sub New(ByVal address As UShort, ByVal numWord As Short, ByVal ReadWriteMode As MemoryMapReadWrite, ByVal MainModuleModel As CInstrBaseInfo.MainModuleModel, ByVal firmwareVersion As Byte)
        InitClass(BitConverter.ToInt16(BitConverter.GetBytes(address), 0), numWord, ReadWriteMode, MainModuleModel, firmwareVersion, MAX_VERSION_FIRMWARE)
    End Sub

    Public Sub New(ByVal address As UShort, ByVal numWord As Short, ByVal ReadWriteMode As MemoryMapReadWrite, ByVal MainModuleModel As CInstrBaseInfo.MainModuleModel, ByVal firmwareVersionFrom As Byte, ByVal firmwareVersionTo As Byte)
        InitClass(BitConverter.ToInt16(BitConverter.GetBytes(address), 0), numWord, ReadWriteMode, MainModuleModel, firmwareVersionFrom, firmwareVersionTo)
    End Sub

    Private Sub InitClass(ByVal address As Short, ByVal numWord As Short, ByVal ReadWriteMode As MemoryMapReadWrite, ByVal MainModuleModel As CInstrBaseInfo.MainModuleModel, ByVal firmwareVersionFrom As Byte, ByVal firmwareVersionTo As Byte)
        m_Address = address
        m_NumWord = numWord
        m_MemoryMapReadWrite = ReadWriteMode
        ' Both bounds are built from the same model through the Short constructor, so each has
        ' hardware word 0 and no serial port.
        m_CompatibilityFrom = New CInstrBaseInfo(CShort(MainModuleModel))
        m_CompatibilityTo = New CInstrBaseInfo(CShort(MainModuleModel))
        ' Two bytes per word: 4 words give upper bound 7, an 8-byte buffer, and 0 words give an
        ' empty array.
        ReDim m_MemoryMap(m_NumWord * 2 - 1)
    End Sub

    Public Function TestReadWriteMode(ByVal ReadWriteMode As MemoryMapReadWrite) As Boolean
        ' True when every bit of this map's mode is also set in the argument. For example, a map
        ' mode of bit 0 passes a test with bits 0 and 1, while a map mode with bits 0 and 1 fails
        ' a test with bit 0 alone.
        Return (m_MemoryMapReadWrite Or ReadWriteMode) = ReadWriteMode
    End Function

    Public ReadOnly Property MemoryMap() As Byte()
        Get
            Return m_MemoryMap
        End Get
    End Property

    Public ReadOnly Property Address() As Short
        Get
            Return m_Address
        End Get
    End Property

    Public ReadOnly Property AddressUShort() As UShort
        Get
            Return BitConverter.ToUInt16(BitConverter.GetBytes(m_Address), 0)
        End Get
    End Property

    Public ReadOnly Property NumWord() As Short
        Get
            Return m_NumWord
        End Get
    End Property

    Public ReadOnly Property MemoryMapReadWrite() As MemoryMapReadWrite
        Get
            Return m_MemoryMapReadWrite
        End Get
    End Property

    Public Property ValidMap() As Boolean
        Get
            Return m_ValidMap
        End Get
        Set(ByVal value As Boolean)
            m_ValidMap = value
        End Set
    End Property

    Public Sub DumpMemory()
        Dim I As Integer
        Dim temp As Short
        For I = 0 To m_NumWord - 1
            ' Each word is decoded from two consecutive bytes with BitConverter, so it follows the
            ' machine's byte order.
            temp = BitConverter.ToInt16(m_MemoryMap, I * 2)
            Trace.WriteLine(String.Format("Add={0:X} Value(Hex)={1:X} Value(Dec)={2:D}", m_Address + I, temp, temp))
        Next
    End Sub

    ''' <summary>
    ''' Checks run from broadest to narrowest. No instrument or a Generic bound accepts everything,
    ''' and a family wildcard accepts any instrument of that family. Otherwise both bounds must
    ''' equal the instrument's exact model.
    ''' </summary>
    Public Function VerifyCompatibility(ByVal ibi As CInstrBaseInfo) As Boolean
        If ibi Is Nothing Then Return True   'Controllo con Generic
        If m_CompatibilityFrom.IsGeneric Or m_CompatibilityTo.IsGeneric Then Return True  'Generic
        'Controllo italico UDMSoft
        If (((m_CompatibilityFrom.IsGeneric_LSX_LSE_HSX Or m_CompatibilityTo.IsGeneric_LSX_LSE_HSX) And ibi.Is_LSX_LSE_HSX) Or _
         ((m_CompatibilityFrom.IsGeneric_TRX Or m_CompatibilityTo.IsGeneric_TRX) And ibi.Is_TRX) Or _
         ((m_CompatibilityFrom.IsGeneric_LSX_LSE_HSX_TRX_LSY Or m_CompatibilityTo.IsGeneric_LSX_LSE_HSX_TRX_LSY) And ibi.Is_LSX_LSE_HSX_TRX_LSY) Or _
         ((m_CompatibilityFrom.IsGeneric_TFx Or m_CompatibilityTo.IsGeneric_TFx) And ibi.Is_TFx)) Then Return True

        ' Exact match: a TRX map rejects an HSX instrument, which a Generic_LSX_LSE_HSX map would
        ' have accepted above.
        Return m_CompatibilityFrom.MainModule = ibi.MainModule And _
               m_CompatibilityTo.MainModule = ibi.MainModule
    End Function

End Class
