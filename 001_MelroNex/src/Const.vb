Public Enum EButtonRet
    ButtonOk
    ButtonCancel
    ButtonNext
    ButtonBack
    ButtonStart
End Enum

Public Enum EFormType
    ftDialog = 0
    ftWizard = 1
End Enum

Public Structure ScaleType
    Dim MoltiplicatoreTotale As Single
    Dim Moltiplicatore As Single
    Dim Testo As String
    Dim UnitaMisura As String
    Dim Formato As String
End Structure

''' <summary>
''' Byte-backed with explicit codes, so stored values keep their meaning if members are reordered.
''' </summary>
Public Enum Parity As Byte
    None = 0 '  No Parity
    Odd = 1 ' Odd  Parity
    Even = 2 ' Even Parity
    Mark = 3 ' Mark Parity
    Space = 4 ' Space Parity
End Enum

''' <summary>
''' These values differ from System.IO.Ports.StopBits, where One is 1, so convert between the two by
''' name, not by casting.
''' </summary>
Public Enum StopBits As Byte
    One = 0 ' One Stop Bit
    OnePointFive = 1 ' One and a half Stop Bits
    Two = 2 ' Two Stop Bits
End Enum

''' <summary>
''' Single-bit masks, so each line is tested with And against a status word.
''' </summary>
Public Enum eModemStatusBits
    ClearToSendOn = &H10
    DataSetReadyOn = &H20
    RingIndicatorOn = &H40
    CarrierDetect = &H80
End Enum
