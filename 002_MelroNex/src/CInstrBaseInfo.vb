''' <summary>
''' Keeps an instrument's identity in two linked encodings and derives whichever side was not
''' supplied. One side is a 16-bit hardware word plus a main module and a serial port kind; the
''' other is a packed custom Integer. Constructors that take a module or hardware word go through
''' InitClass, which stores them and builds the custom value with CreaCodificaModuliCustom. The
''' constructor that takes a custom value runs CreaCodificaModuliHW to rebuild module, serial kind
''' and hardware word from it. Read-only properties then test the module family, the serial option,
''' the option nibbles and bits 14-15 of the custom value, and ToString turns those two bits into a
''' resource text.
''' </summary>
Public Class CInstrBaseInfo

    ''' <summary>
    ''' The Generic values, with their low 12 bits all set, are wildcard targets checked by
    ''' CMemoryMap.VerifyCompatibility. The other values are concrete module codes, and only these
    ''' get bits 10-12 in the custom encoding.
    ''' </summary>
    Public Enum MainModuleModel As Short
        Generic = &HFFF
        Generic_LSX_LSE_HSX = &H1FFF
        Generic_TRX = &H2FFF
        Generic_LSX_LSE_HSX_TRX_LSY = &H3FFF
        Generic_TFX = &H4FFF

        LSX_LSE = &H1A
        HSX = &H1B
        TRX = &H1C
        TF1 = &H36
        TF2 = &H37
        LSY = &H3B
    End Enum

    Public Enum eSerialCommType
        None
        RS232_SY
        RS485_SX
    End Enum

    Private m_MainModule As MainModuleModel = MainModuleModel.LSX_LSE
    Private m_SerialCommType As eSerialCommType = eSerialCommType.None
    ''' <summary>
    ''' Hardware word: bits 0-4 and 14-15 are kept in the low part of the custom value and bits 6-11
    ''' move to its upper part, while bits 5, 12 and 13 are not carried over.
    ''' </summary>
    Private m_CodificaModuliHW As UInt16 = 0
    ''' <summary>
    ''' Packed value: the low 16 bits hold HW bits 0-4 and 14-15, the serial kind in bits 8-9 and
    ''' the module code in bits 10-12, and the upper part holds HW bits 6-11 shifted down by 6.
    ''' </summary>
    Private m_CodificaModuliCustom As Integer = 0

    Public Sub New()
        InitClass(MainModuleModel.LSX_LSE, 0, eSerialCommType.None)
    End Sub

    ''' <summary>
    ''' Casts any Short to the enum without checking and uses hardware word 0 with no serial port;
    ''' CMemoryMap builds its compatibility bounds this way. A Short argument picks this overload, a
    ''' UInt16 the one taking a custom value.
    ''' </summary>
    Public Sub New(ByVal CalmetoCode As Short)
        InitClass(CType(CalmetoCode, MainModuleModel), 0, eSerialCommType.None)
    End Sub

    Public Sub New(ByVal mainModule As MainModuleModel, ByVal codificaModuliHW As UInt16, ByVal serialCommType As eSerialCommType)
        InitClass(mainModule, codificaModuliHW, serialCommType)
    End Sub

    ''' <summary>
    ''' Reverse direction: the custom value is stored as given and module, serial kind and hardware
    ''' word are rebuilt from it. A UInt16 widened to Integer has its upper 16 bits at zero.
    ''' </summary>
    Public Sub New(ByVal codificaModuliCustom As UInt16)
        m_CodificaModuliCustom = codificaModuliCustom
        CreaCodificaModuliHW()
    End Sub

    ''' <summary>
    ''' The serial kind arrives as a plain Integer and is cast unchecked, so any value other than 1
    ''' or 2 sets neither serial bit.
    ''' </summary>
    Public Sub SetHWInstrBaseInfo(ByVal CalmetoCode As Short, ByVal codificaModuliHW As UInt16, ByVal serialCommType As Integer)
        InitClass(CType(CalmetoCode, MainModuleModel), codificaModuliHW, CType(serialCommType, eSerialCommType))
    End Sub

    Private Sub InitClass(ByVal mainModule As MainModuleModel, ByVal codificaModuliHW As UInt16, ByVal serialCommType As eSerialCommType)
        m_MainModule = mainModule
        m_SerialCommType = serialCommType
        m_CodificaModuliHW = codificaModuliHW
        ' Runs last so the custom value is built from all three just-stored fields; run earlier,
        ' it would encode the previous module and serial kind.
        CreaCodificaModuliCustom()
    End Sub

    Private Sub CreaCodificaModuliCustom()
        ' Example: HW &H8041 gives &H8001 for the first argument (bits 0 and 15) and &H01 for the
        ' second (HW bit 6 moved to bit 0). The BitSet calls below then add module and serial bits
        ' on top.
        m_CodificaModuliCustom = MakeDWord(CUShort(m_CodificaModuliHW And &HC01F), CUShort((m_CodificaModuliHW >> 6) And &H3F))
        ' The module code goes into bits 10-12: 0 for LSX_LSE, 2 for HSX, 3 for TRX, 4 for TF1, 5
        ' for TF2 and 6 for LSY, the same values CreaCodificaModuliHW decodes. A Generic module
        ' sets none of these bits and so reads back as LSX_LSE.
        If m_MainModule = MainModuleModel.HSX Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 11)
        ElseIf m_MainModule = MainModuleModel.TRX Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 10)
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 11)

        ElseIf m_MainModule = MainModuleModel.TF1 Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 12)

        ElseIf m_MainModule = MainModuleModel.TF2 Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 10)
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 12)

        ElseIf m_MainModule = MainModuleModel.LSY Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 11)
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 12)

        End If
        ' RS232 sets bit 8 and RS485 sets bit 9. With TRX plus RS485, the example above gets a low
        ' part of &H8001 Or &H400 Or &H800 Or &H200 = &H8E01.
        If m_SerialCommType = eSerialCommType.RS232_SY Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 8)
        End If
        If m_SerialCommType = eSerialCommType.RS485_SX Then
            m_CodificaModuliCustom = BitSet(m_CodificaModuliCustom, 9)
        End If

    End Sub

    Private Sub CreaCodificaModuliHW()
        ' Bits 10-12 of the low part select the module. Value 7 matches no case and leaves
        ' m_MainModule as it was.
        Select Case (LoUShort(m_CodificaModuliCustom) >> 10) And &H7
            Case 0, 1
                m_MainModule = MainModuleModel.LSX_LSE
            Case 2
                m_MainModule = MainModuleModel.HSX
            Case 3
                m_MainModule = MainModuleModel.TRX
            Case 4
                m_MainModule = MainModuleModel.TF1
            Case 5
                m_MainModule = MainModuleModel.TF2
            Case 6
                m_MainModule = MainModuleModel.LSY
        End Select

        m_SerialCommType = eSerialCommType.None
        ' Bit 8 is tested first, so if both serial bits are set the result is RS232_SY.
        If BitTest(LoUShort(m_CodificaModuliCustom), 8) Then
            m_SerialCommType = eSerialCommType.RS232_SY
        ElseIf BitTest(LoUShort(m_CodificaModuliCustom), 9) Then
            m_SerialCommType = eSerialCommType.RS485_SX
        End If

        ' HW bits 0-4 and 14-15 come back for every module, but bits 6-11 are restored from the
        ' upper part only for LSY. For any other module, a HW to custom to HW round trip leaves
        ' them at zero.
        m_CodificaModuliHW = CUShort(LoUShort(m_CodificaModuliCustom) And &HC01F)
        If m_MainModule = MainModuleModel.LSY Then
            m_CodificaModuliHW = m_CodificaModuliHW Or CUShort(HiUShort(m_CodificaModuliCustom) << 6)

        End If

    End Sub

    Public ReadOnly Property CodificaModuliCustom() As Integer
        Get
            Return m_CodificaModuliCustom
        End Get
    End Property

    Public ReadOnly Property CodificaModuliHW() As UInt16
        Get
            Return m_CodificaModuliHW
        End Get
    End Property

    ''' <summary>
    ''' Returns the enum as its Short code, for example 28 (&amp;H1C) for TRX.
    ''' </summary>
    Public ReadOnly Property MainModule() As Short
        Get
            Return m_MainModule
        End Get
    End Property

    Public ReadOnly Property IsGeneric() As Boolean
        Get
            Return m_MainModule = MainModuleModel.Generic
        End Get
    End Property

    Public ReadOnly Property IsGeneric_LSX_LSE_HSX() As Boolean
        Get
            Return m_MainModule = MainModuleModel.Generic_LSX_LSE_HSX
        End Get
    End Property

    Public ReadOnly Property IsGeneric_TRX() As Boolean
        Get
            Return m_MainModule = MainModuleModel.Generic_TRX
        End Get
    End Property

    Public ReadOnly Property IsGeneric_LSX_LSE_HSX_TRX_LSY() As Boolean
        Get
            Return m_MainModule = MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY
        End Get
    End Property

    Public ReadOnly Property IsGeneric_TFx() As Boolean
        Get
            Return m_MainModule = MainModuleModel.Generic_TFX
        End Get
    End Property

    ''' <summary>
    ''' Each family test combines the exact-model tests below; VerifyCompatibility pairs each one
    ''' with the matching Generic_ code.
    ''' </summary>
    Public ReadOnly Property Is_LSX_LSE_HSX() As Boolean
        Get
            Return IsLSX_LSE Or IsHSX
        End Get
    End Property

    Public ReadOnly Property Is_TRX() As Boolean
        Get
            Return IsTRX
        End Get
    End Property

    Public ReadOnly Property Is_LSX_LSE_HSX_TRX_LSY() As Boolean
        Get
            Return IsLSX_LSE Or IsHSX Or IsTRX Or IsLSY
        End Get
    End Property

    Public ReadOnly Property Is_TFx() As Boolean
        Get
            Return IsTF1 Or IsTF2
        End Get
    End Property

    Public ReadOnly Property IsHSX() As Boolean
        Get
            Return m_MainModule = MainModuleModel.HSX
        End Get
    End Property

    Public ReadOnly Property IsLSX_LSE() As Boolean
        Get
            Return m_MainModule = MainModuleModel.LSX_LSE
        End Get
    End Property

    Public ReadOnly Property IsTRX() As Boolean
        Get
            Return m_MainModule = MainModuleModel.TRX
        End Get
    End Property

    Public ReadOnly Property IsTF1() As Boolean
        Get
            Return m_MainModule = MainModuleModel.TF1
        End Get
    End Property

    Public ReadOnly Property IsTF2() As Boolean
        Get
            Return m_MainModule = MainModuleModel.TF2
        End Get
    End Property

    Public ReadOnly Property IsLSY() As Boolean
        Get
            Return m_MainModule = MainModuleModel.LSY
        End Get
    End Property

    Public ReadOnly Property IsPresentRS232() As Boolean
        Get
            Return m_SerialCommType = eSerialCommType.RS232_SY
        End Get
    End Property

    Public ReadOnly Property IsPresentRS485() As Boolean
        Get
            Return m_SerialCommType = eSerialCommType.RS485_SX
        End Get
    End Property

    ''' <summary>
    ''' For LSY the R nibble is read from the high word (HW bits 6-9), otherwise from the low nibble
    ''' (HW bits 0-3). Nibble 1 means R1, 3 means R2 and &amp;HF means R4_R5, so at most one of the
    ''' three is true.
    ''' </summary>
    Public ReadOnly Property IsPresentR1() As Boolean
        Get
            If IsLSY Then
                Return (HiWord(m_CodificaModuliCustom) And &HF) = 1
            Else
                Return (m_CodificaModuliCustom And &HF) = 1
            End If
        End Get
    End Property

    Public ReadOnly Property IsPresentR2() As Boolean
        Get
            If IsLSY Then
                Return (HiWord(m_CodificaModuliCustom) And &HF) = 3
            Else
                Return (m_CodificaModuliCustom And &HF) = 3
            End If
        End Get
    End Property

    Public ReadOnly Property IsPresentR4_R5() As Boolean
        Get
            If IsLSY Then
                Return (HiWord(m_CodificaModuliCustom) And &HF) = &HF
            Else
                Return (m_CodificaModuliCustom And &HF) = &HF
            End If
        End Get
    End Property

    Public ReadOnly Property IsPresentAV() As Boolean
        Get
            ' Bit 4 of the custom value, copied unchanged from HW bit 4.
            Return BitTest(m_CodificaModuliCustom, 4)
        End Get
    End Property

    Public ReadOnly Property IsPresentAI() As Boolean
        Get
            ' Mask &HFC covers bits 2-7 of the high word. CreaCodificaModuliCustom fills only bits
            ' 0-5 there, so this is true when any of HW bits 8-11 was set.
            Return (HiWord(m_CodificaModuliCustom) And &HFC) <> 0
        End Get
    End Property

    ''' <summary>
    ''' Bits 14-15, copied from HW bits 14-15, pick the unit: both set is USC, neither is UDM35, bit
    ''' 15 alone is UDM40 and bit 14 alone is UDM60. Each combination matches exactly one of these
    ''' four properties.
    ''' </summary>
    Public ReadOnly Property IsUSC() As Boolean
        Get
            Return (m_CodificaModuliCustom And &HC000) = &HC000
        End Get
    End Property

    Public ReadOnly Property IsUDM35() As Boolean
        Get
            Return (m_CodificaModuliCustom And &HC000) = 0
        End Get
    End Property

    Public ReadOnly Property IsUDM40() As Boolean
        Get
            Return (m_CodificaModuliCustom And &HC000) = &H8000
        End Get
    End Property

    Public ReadOnly Property IsUDM60() As Boolean
        Get
            Return (m_CodificaModuliCustom And &HC000) = &H4000
        End Get
    End Property

    Public Overrides Function ToString() As String
        ' Checks the unit properties in turn and returns the text of the matching resource item.
        If IsUSC Then Return ResourcesToControlItem("optModInstr003").ItemTextNoID
        If IsUDM60 Then Return ResourcesToControlItem("optModInstr002").ItemTextNoID
        If IsUDM40 Then Return ResourcesToControlItem("optModInstr001").ItemTextNoID
        If IsUDM35 Then Return ResourcesToControlItem("optModInstr000").ItemTextNoID

        Return "???"
    End Function

End Class
