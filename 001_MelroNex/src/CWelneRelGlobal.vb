' Shared helper routines for a Windows Forms program: resource lookup that fills form captions,
' tool tips and list items; byte, word and bit packing on integer types; UTF-8 and zero-terminated
' string conversion; a CRC-16; a shape path built from an image; path and file-name checks; a
' pause that keeps the UI pumping; and two Jet database operations. The resource helpers depend on
' InitResourceAssembly having set the shared ResourceManager first. The list-item helpers share a
' running index between the range overload and the single-item overload, while the remaining
' routines keep no state between calls.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Resources
Imports System.Reflection
Imports System.Text
Imports System.IO
Imports System.Data.OleDb

#Region "Global Variable"

Public Class CWelneRelGlobal

#Region "Variable assignment"
  ''' <summary>
  ''' One ToolTip instance holds the tool tips of every form passed to LoadControlToolTip.
  ''' </summary>
  Private Shared m_ToolTip As New ToolTip

  ''' <summary>
  ''' Nothing until InitResourceAssembly runs; while it is Nothing, ResourcesString returns Nothing,
  ''' but the overloads that call GetString directly need it to be set.
  ''' </summary>
  Private Shared m_ResourceAssembly As ResourceManager = Nothing
  ''' <summary>
  ''' Value given to list items whose resource text has no #D, #H or #&amp;h suffix. The range
  ''' overload of ResourcesToControlItem resets it to 0 and advances it for each item, and a
  ''' single-item call reuses whatever value it last held.
  ''' </summary>
  Private Shared m_IndexItemForNoIndexItemResource As Integer = 0
#End Region

#Region "Generic Framework routine"

  ''' <summary>
  ''' Replaces any earlier manager, so all later lookups use the last base name and assembly given.
  ''' </summary>
  Public Shared Sub InitResourceAssembly(ByVal resourceBaseName As String, ByVal assembly As Assembly)
    ' Support per il multilingua
    m_ResourceAssembly = New ResourceManager(resourceBaseName, assembly)
  End Sub
  Public Shared Function ResourcesString(ByVal resourceName As String) As String
    If m_ResourceAssembly Is Nothing Then
      Return Nothing
    End If

    ' An uninitialised manager and a missing resource file both yield Nothing, and GetString
    ' itself returns Nothing for an unknown key, so callers can treat Nothing as "keep the current
    ' text".
    Try
      Return m_ResourceAssembly.GetString(resourceName)
    Catch ex As System.Resources.MissingManifestResourceException
      Return Nothing
    End Try
  End Function
  Public Shared Function ResourcesString(ByVal resourceNum As Integer) As String
    Return ResourcesString(resourceNum.ToString)
  End Function
  Public Shared Function LoadResString(ByVal resourceNum As Integer) As String
    Return ResourcesString(resourceNum.ToString)
  End Function
  Public Shared Function ResourcesString(ByVal baseResourceName As String, ByVal resNum As Integer) As String
    ' Builds the name with a three-digit zero-padded number, e.g. base "Item" and 7 give
    ' "Item007". This overload requires InitResourceAssembly to have run and lets
    ' MissingManifestResourceException reach the caller.
    Dim resourceName As String = String.Format("{0}{1:D3}", baseResourceName, resNum)
    Return m_ResourceAssembly.GetString(resourceName)
  End Function

  Public Shared Function ResourcesToControlItem(ByVal resourceName As String) As CListControlItem
    Dim p As Integer
    Dim text As String


    Dim res As String

    ' A name that already carries a value marker is parsed as literal text instead of being looked
    ' up.
    If resourceName.Contains("#D") Or resourceName.Contains("#H") Or resourceName.Contains("#&h") Then
      res = resourceName
    Else
      res = m_ResourceAssembly.GetString(resourceName)
      If res Is Nothing Then
        Return Nothing
      End If
    End If

    ' The text before the first marker becomes the item text and everything after it the number:
    ' "Red#D12" gives ("Red", 12), and "Red#H1F" or "Red#&h1F" give ("Red", 31). A suffix that is
    ' not a valid number makes Convert.ToInt32 throw.
    If res.Contains("#D") Then
      p = res.IndexOf("#D")
      text = res.Substring(0, p)
      Return New CListControlItem(text, Convert.ToInt32(res.Substring(p + 2, res.Length - p - 2), 10))
    Else
      If res.Contains("#H") Then
        p = res.IndexOf("#H")
        text = res.Substring(0, p)
        Return New CListControlItem(text, Convert.ToInt32(res.Substring(p + 2, res.Length - p - 2), 16))
      Else
        If res.Contains("#&h") Then
          p = res.IndexOf("#&h")
          text = res.Substring(0, p)
          Return New CListControlItem(text, Convert.ToInt32(res.Substring(p + 3, res.Length - p - 3), 16))
        Else
          text = res
          ' With no marker, the item gets the running index, which the range overload sets to the
          ' resource's position within its range.
          Return New CListControlItem(text, m_IndexItemForNoIndexItemResource)
        End If
      End If
    End If
  End Function
  Public Shared Function ResourcesToControlItem(ByVal baseResourceName As String, ByVal resNum As Integer) As CListControlItem
    Dim resourceName As String = String.Format("{0}{1:D3}", baseResourceName, resNum)

    Return ResourcesToControlItem(resourceName)
  End Function

  Public Shared Function ResourcesToControlItem(ByVal baseResourceName As String, ByVal startResNum As Integer, ByVal endResNum As Integer) As CListControlItem()
    ' VB array bounds are inclusive, so this holds endResNum - startResNum + 1 items; e.g. 5 to 7
    ' gives three slots, with unmarked items numbered 0, 1 and 2.
    Dim lvitm(endResNum - startResNum) As CListControlItem
    Dim iRes As Integer

    m_IndexItemForNoIndexItemResource = 0
    For iRes = startResNum To endResNum
      lvitm(iRes - startResNum) = ResourcesToControlItem(baseResourceName, iRes)
      If lvitm(iRes - startResNum) Is Nothing Then
        ' Any missing resource aborts the whole range with an ApplicationException that names it
        ' in the same three-digit form.
        Throw New System.ApplicationException("Risorsa non trovata " & baseResourceName & iRes.ToString("000"))
      End If
      m_IndexItemForNoIndexItemResource += 1
    Next iRes

    Return lvitm
  End Function

  Public Shared Sub LoadControlCaption(ByRef frm As Form)
    Dim ctrl As Control
    Dim res As String
    Dim ii As Integer
    Dim ctrlc() As Control

    ' Keys are FormName.Text for the form and FormName.ControlName.Text for controls; a missing
    ' key leaves the design-time text in place.
    res = CWelneRelGlobal.ResourcesString(String.Format("{0}.Text", frm.Name))
    If res IsNot Nothing Then
      frm.Text = res
    End If
    ctrlc = GetChildControls(frm)
    For ii = 0 To ctrlc.Length - 1
      ctrl = ctrlc(ii)
      ' Only these four control types get a caption; LinkLabel also passes the Label test because
      ' it derives from Label.
      If TypeOf ctrl Is Label Or TypeOf ctrl Is GroupBox Or TypeOf ctrl Is LinkLabel Or TypeOf ctrl Is CheckBox Then
        res = CWelneRelGlobal.ResourcesString(String.Format("{0}.{1}.Text", frm.Name, ctrl.Name))
        If res IsNot Nothing Then
          ctrl.Text = res
        End If
      End If
    Next ii
  End Sub
  Public Shared Sub LoadControlToolTip(ByRef frm As Form)
    Dim ctrl As Control
    Dim res As String
    Dim ii As Integer
    Dim ctrlc() As Control

    ctrlc = GetChildControls(frm)
    For ii = 0 To ctrlc.Length - 1
      ctrl = ctrlc(ii)
      ' Every nested control is tried, whatever its type, under the key
      ' FormName.ControlName.ToolTip.
      res = CWelneRelGlobal.ResourcesString(String.Format("{0}.{1}.ToolTip", frm.Name, ctrl.Name))
      If Not res Is Nothing Then
        m_ToolTip.SetToolTip(ctrl, res)
      End If
    Next ii
  End Sub
  Public Shared Sub TraceResourceNameValue(ByVal frm As Form)
  End Sub
  Public Shared Function GetChildControls(ByVal ctrl As Control) As Control()
    Dim c As Control
    Dim ctrlc As ArrayList

    ctrlc = New ArrayList
    ' Pre-order traversal: each control is followed by all of its descendants before its next
    ' sibling, so the array lists the whole tree under ctrl without ctrl itself.
    For Each c In ctrl.Controls
      ctrlc.Add(c)
      ' richiamo ricorsivamente la procedura per aggiungere
      ' anche i controls figli di c
      ctrlc.AddRange(GetChildControls(c))
    Next c
    Return DirectCast(ctrlc.ToArray(GetType(Control)), Control())
  End Function
#End Region

#Region "Bit/Byte/Word manipulation"

#Region "Access to one byte of a word"
  ''' <summary>
  ''' BitConverter follows the machine byte order; on little-endian hardware index 0 is the low byte
  ''' and index 1 the next one, e.g. &amp;H1234 gives LoByte &amp;H34 and HiByte &amp;H12.
  ''' </summary>
  Public Shared Function LoByte(ByVal w As Int16) As Byte
    Dim ab As Byte()
    ab = BitConverter.GetBytes(w)
    Return ab(0)
  End Function
  Public Shared Function HiByte(ByVal w As Int16) As Byte
    Dim ab As Byte()
    ab = BitConverter.GetBytes(w)
    Return ab(1)
  End Function
  Public Shared Function LoByte(ByVal w As UInt16) As Byte
    Dim ab As Byte()
    ab = BitConverter.GetBytes(w)
    Return ab(0)
  End Function
  Public Shared Function HiByte(ByVal w As UInt16) As Byte
    Dim ab As Byte()
    ab = BitConverter.GetBytes(w)
    Return ab(1)
  End Function
  Public Shared Function LoByte(ByVal w As Int32) As Byte
    Dim ab As Byte()
    ab = BitConverter.GetBytes(w)
    Return ab(0)
  End Function
  ''' <summary>
  ''' For Int32 this is bits 8-15 on little-endian hardware, not the top byte: &amp;H12345678 gives
  ''' &amp;H56.
  ''' </summary>
  Public Shared Function HiByte(ByVal w As Int32) As Byte
    Dim ab As Byte()
    ab = BitConverter.GetBytes(w)
    Return ab(1)
  End Function
#End Region

#Region "Make of UShort integer"
  Public Shared Function MakeUShort(ByVal bLo As Byte, ByVal bHi As Byte) As UInt16
    Dim wInt As UInt16

    wInt = bLo
    ' The high byte is shifted into bits 8-15 and merged with the low byte, e.g. bLo &H34 and bHi
    ' &H12 give &H1234.
    wInt = wInt Or (Convert.ToUInt16(bHi) << 8)
    Return wInt
  End Function
#End Region

#Region "Make of Short integer"
  Public Shared Function MakeShort(ByVal bLo As Byte, ByVal bHi As Byte) As Int16
    Dim wInt As Int16

    wInt = bLo
    ' Shifting an Int16 does not overflow in VB, so a bHi of &H80 or more yields a negative
    ' result, e.g. bLo &HFF and bHi &HFF give -1.
    wInt = wInt Or (Convert.ToInt16(bHi) << 8)
    Return wInt
  End Function
#End Region

#Region "Access to one word of an Integer"
	Public Shared Function LoWord(ByVal i As Int32) As Int16
		Dim ab As Byte()
		ab = BitConverter.GetBytes(i)
		' On little-endian hardware bytes 0-1 are the low half, and both halves come back signed,
		' e.g. &H0001FFFF gives LoWord -1 and HiWord 1.
		Return BitConverter.ToInt16(ab, 0)
	End Function
  Public Shared Function HiWord(ByVal i As Int32) As Int16
    Dim ab As Byte()
    ab = BitConverter.GetBytes(i)
    Return BitConverter.ToInt16(ab, 2)
  End Function
#End Region

#Region "Access to one word of an UInteger"
	Public Shared Function LoUShort(ByVal i As Int32) As UInt16
		Dim ab As Byte()
		ab = BitConverter.GetBytes(i)
		' Same split as LoWord and HiWord but unsigned, so &H0001FFFF gives 65535 and 1.
		Return BitConverter.ToUInt16(ab, 0)
	End Function
  Public Shared Function HiUShort(ByVal i As Int32) As UInt16
    Dim ab As Byte()
    ab = BitConverter.GetBytes(i)
    Return BitConverter.ToUInt16(ab, 2)
  End Function
#End Region

#Region "Make of DWord"
  ''' <summary>
  ''' The low word goes to bytes 0-1 and the high word to bytes 2-3 (little-endian), e.g. wLo
  ''' &amp;H5678 and wHi &amp;H1234 give &amp;H12345678; a high word of &amp;H8000 or more gives a
  ''' negative Integer.
  ''' </summary>
  Public Shared Function MakeDWord(ByVal wLo As UInt16, ByVal wHi As UInt16) As Integer
    Dim abRet(3) As Byte
    Dim abLo As Byte() = BitConverter.GetBytes(wLo)
    Dim abHi As Byte() = BitConverter.GetBytes(wHi)

    Array.Copy(abLo, 0, abRet, 0, 2)
    Array.Copy(abHi, 0, abRet, 2, 2)
    Return BitConverter.ToInt32(abRet, 0)
  End Function
  ''' <summary>
  ''' Signed overload: the words' bit patterns are copied unchanged, so wLo -1 and wHi 0 give
  ''' &amp;H0000FFFF, which is 65535.
  ''' </summary>
  Public Shared Function MakeDWord(ByVal wLo As Short, ByVal wHi As Short) As Integer
    Dim abRet(3) As Byte
    Dim abLo As Byte() = BitConverter.GetBytes(wLo)
    Dim abHi As Byte() = BitConverter.GetBytes(wHi)

    Array.Copy(abLo, 0, abRet, 0, 2)
    Array.Copy(abHi, 0, abRet, 2, 2)
    Return BitConverter.ToInt32(abRet, 0)
  End Function
#End Region

#Region "Bit manipulation"

#Region "Bit manipulation on integer"
  Public Shared Function GetBit(ByVal iValue As Integer, ByVal iBitPos As Integer) As Boolean
    Dim lmask As Integer
    ' There is no range check here; VB masks an Integer shift count to its low five bits, so an
    ' iBitPos of 33 tests bit 1.
    lmask = 1 << iBitPos
    Return (iValue And lmask) = lmask
  End Function
#End Region

#Region "Bit manipulation on long integer (Int64)"
  Public Shared Function BitTest(ByVal lValue As Long, ByVal iBitPos As Integer) As Boolean
    ' Out-of-range positions throw instead of relying on VB's masking of the shift count; the same
    ' check, sized to the width of the type, guards every BitTest, BitSet, BitClear and BitToggle
    ' overload.
    If iBitPos < 0 Or iBitPos > 63 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 63")
    End If
    ' 1L keeps the shift in 64 bits; a plain 1 would be an Integer whose shift count is taken mod
    ' 32.
    Dim lmask As Long = 1L << iBitPos
		Return (lValue And lmask) = lmask
	End Function
  Public Shared Function BitSet(ByVal lValue As Long, ByVal iBitPos As Integer) As Long
    If iBitPos < 0 Or iBitPos > 63 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 63")
    End If
    Return lValue Or (1L << iBitPos)
	End Function
  Public Shared Function BitClear(ByVal lValue As Long, ByVal iBitPos As Integer) As Long
    If iBitPos < 0 Or iBitPos > 63 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 63")
    End If
    ' Not inverts the one-bit mask so that And keeps every other bit, e.g. clearing bit 2 of 7
    ' gives 3.
    Return lValue And (Not (1L << iBitPos))
	End Function
  Public Shared Function BitToggle(ByVal lValue As Long, ByVal iBitPos As Integer) As Long
    If iBitPos < 0 Or iBitPos > 63 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 63")
    End If
    ' Xor flips just that bit: toggling bit 0 of 6 gives 7, and toggling bit 0 of 7 gives 6.
    Return lValue Xor (1L << iBitPos)
	End Function
  ''' <summary>
  ''' Writes bitValue into the bit by choosing BitSet or BitClear, so it inherits their range check.
  ''' </summary>
  Public Shared Function BitCopy(ByVal lValue As Long, ByVal iBitPos As Integer, ByVal bitValue As Boolean) As Long
    If bitValue Then
      Return BitSet(lValue, iBitPos)
    Else
      Return BitClear(lValue, iBitPos)
    End If
	End Function
#End Region

#Region "Bit manipulation on interger (Int32)"
  Public Shared Function BitTest(ByVal iValue As Integer, ByVal iBitPos As Integer) As Boolean
    If iBitPos < 0 Or iBitPos > 31 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 31")
    End If
    ' For bit 31 the mask is Integer.MinValue; the test still compares bit patterns, so it gives
    ' the right answer.
    Dim lmask As Integer = 1 << iBitPos
    Return (iValue And lmask) = lmask
  End Function
  Public Shared Function BitSet(ByVal iValue As Integer, ByVal iBitPos As Integer) As Integer
    If iBitPos < 0 Or iBitPos > 31 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 31")
    End If
    Return iValue Or (1 << iBitPos)
  End Function
  Public Shared Function BitClear(ByVal iValue As Integer, ByVal iBitPos As Integer) As Integer
    If iBitPos < 0 Or iBitPos > 31 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 31")
    End If
    Return iValue And (Not (1 << iBitPos))
  End Function
  Public Shared Function BitToggle(ByVal iValue As Integer, ByVal iBitPos As Integer) As Integer
    If iBitPos < 0 Or iBitPos > 31 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 31")
    End If
    Return iValue Xor (1 << iBitPos)
  End Function
  Public Shared Function BitCopy(ByVal iValue As Integer, ByVal iBitPos As Integer, ByVal bitValue As Boolean) As Integer
    If bitValue Then
      Return BitSet(iValue, iBitPos)
    Else
      Return BitClear(iValue, iBitPos)
    End If
  End Function
#End Region

#Region "Bit manipulation on short integer (Int16)"
  Public Shared Function BitTest(ByVal sValue As Short, ByVal iBitPos As Integer) As Boolean
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    ' CShort(1) keeps the shift in 16 bits; for bit 15 the mask is &H8000, which is -32768.
    Dim sMask As Short = CShort(1) << iBitPos
		Return (sValue And sMask) = sMask
	End Function
  Public Shared Function BitSet(ByVal sValue As Short, ByVal iBitPos As Integer) As Short
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    Return sValue Or (CShort(1) << iBitPos)
	End Function
  Public Shared Function BitClear(ByVal sValue As Short, ByVal iBitPos As Integer) As Short
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    Return sValue And (Not (CShort(1) << iBitPos))
	End Function
  Public Shared Function BitToggle(ByVal sValue As Short, ByVal iBitPos As Integer) As Short
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    Return sValue Xor (CShort(1) << iBitPos)
	End Function
  Public Shared Function BitCopy(ByVal sValue As Short, ByVal iBitPos As Integer, ByVal bitValue As Boolean) As Short
    If bitValue Then
      Return BitSet(sValue, iBitPos)
    Else
      Return BitClear(sValue, iBitPos)
    End If
  End Function
#End Region

#Region "Bit manipulation on unsigned short integer (UInt16)"
  Public Shared Function BitTest(ByVal sValue As UShort, ByVal iBitPos As Integer) As Boolean
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    ' The shift is done on an Integer and then narrowed to UShort; And 15 leaves unchanged any
    ' index that passed the check.
    Dim sMask As UShort = CUShort((1 << (iBitPos And 15)))
		Return (sValue And sMask) = sMask
	End Function
  Public Shared Function BitSet(ByVal sValue As UShort, ByVal iBitPos As Integer) As UShort
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    Return CType(sValue Or CType((1 << (iBitPos And 15)), UShort), UShort)
	End Function
  Public Shared Function BitClear(ByVal sValue As UShort, ByVal iBitPos As Integer) As UShort
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    ' UShort And Integer widens to Integer; the result is never larger than sValue, so converting
    ' back to UShort cannot overflow.
    Return CType(CType((sValue And (Not (1 << (iBitPos And 15)))), UShort), UShort)
	End Function
  Public Shared Function BitToggle(ByVal sValue As UShort, ByVal iBitPos As Integer) As UShort
    If iBitPos < 0 Or iBitPos > 15 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 15")
    End If
    ' Xor with a mask below &H10000 keeps the value within 0-65535, so the narrowing conversion
    ' succeeds.
    Return CType(CType((sValue Xor (1 << (iBitPos And 15))), UShort), UShort)
  End Function
  Public Shared Function BitCopy(ByVal sValue As UShort, ByVal iBitPos As Integer, ByVal bitValue As Boolean) As UShort
    If bitValue Then
      Return BitSet(sValue, iBitPos)
    Else
      Return BitClear(sValue, iBitPos)
    End If
  End Function
#End Region

#Region "Bit manipulation on unsigned byte (Byte)"
  Public Shared Function BitTest(ByVal bValue As Byte, ByVal iBitPos As Integer) As Boolean
    If iBitPos < 0 Or iBitPos > 7 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 7")
    End If
    Dim bMask As Byte = CByte(1 << (iBitPos And 7))
		Return (bValue And bMask) = bMask
	End Function
  Public Shared Function BitSet(ByVal bValue As Byte, ByVal iBitPos As Integer) As Byte
    If iBitPos < 0 Or iBitPos > 7 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 7")
    End If
    Return CByte(bValue Or CType((1 << (iBitPos And 7)), Byte))
  End Function
  Public Shared Function BitClear(ByVal bValue As Byte, ByVal iBitPos As Integer) As Byte
    If iBitPos < 0 Or iBitPos > 7 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 7")
    End If
    ' Not on a Byte flips only eight bits, e.g. bit 3 gives the mask &HF7, so the And stays within
    ' a Byte.
    Return CByte(bValue And CType(Not (CType((1 << (iBitPos And 7)), Byte)), Byte))
	End Function
  Public Shared Function BitToggle(ByVal bValue As Byte, ByVal iBitPos As Integer) As Byte
    If iBitPos < 0 Or iBitPos > 7 Then
      Throw New ArgumentOutOfRangeException("iBitPos", iBitPos.ToString, "Il valore di iBitPos deve essere compreso tra 0 e 7")
    End If
    Return CByte(bValue Xor CType((1 << (iBitPos And 7)), Byte))
	End Function
  Public Shared Function BitCopy(ByVal bValue As Byte, ByVal iBitPos As Integer, ByVal bitValue As Boolean) As Byte
    If bitValue Then
      Return BitSet(bValue, iBitPos)
    Else
      Return BitClear(bValue, iBitPos)
    End If
  End Function

#End Region
#End Region

#End Region

#Region "String to ByteArray and ByteArray to String Conversion"
  ''' <summary>
  ''' Produces UTF-8 without a byte-order mark; non-ASCII characters take two or more bytes, so the
  ''' array can be longer than the string.
  ''' </summary>
  Public Shared Function StringToByteArray(ByVal str As String) As Byte()
    Dim encoding As New UTF8Encoding

    Return encoding.GetBytes(str)
  End Function
  Public Shared Function ByteArrayToString(ByVal ab As Byte()) As String
    Dim encoding As New UTF8Encoding

    ' A default UTF8Encoding decodes invalid byte sequences to the replacement character instead
    ' of throwing.
    Return encoding.GetString(ab)
  End Function
#End Region

#Region "Convert string in Zero String ended"
  Public Shared Function ByteArraySZToString(ByVal ab As Byte(), ByVal startIndex As Integer) As String
    Dim encoding As New UTF8Encoding
    Dim len As Integer
    Dim indexFine As Integer

    ' Looks for the first zero byte at or after startIndex, e.g. bytes 41 42 00 43 read from index
    ' 0 give "AB". With no zero byte the result is empty rather than the remaining bytes.
    indexFine = Array.IndexOf(ab, CByte(0), startIndex)
    If indexFine = -1 Then
      Return ""
    End If
    len = indexFine - startIndex
    If len < 0 Then
      Return ""
    End If
    Return encoding.GetString(ab, startIndex, len)
  End Function

#End Region

#Region "Disegno a schermo"
  Public Shared Function Transparent(ByVal img As Image) As GraphicsPath
    Dim bmp As Bitmap = New Bitmap(img)
    Dim gp As GraphicsPath = New GraphicsPath
    ' The top-left pixel is taken as the background colour; every pixel of a different colour adds
    ' a 1x1 square, so the path covers the shape drawn on that background.
    Dim c As Color = bmp.GetPixel(0, 0)
    Dim x As Integer
    Dim y As Integer

    For x = 0 To bmp.Width - 1
      For y = 0 To bmp.Height - 1
        If Not bmp.GetPixel(x, y).Equals(c) Then
          ' One GetPixel call per pixel makes the run time grow with width times height.
          gp.AddRectangle(New Rectangle(x, y, 1, 1))
        End If
      Next y
    Next x
    bmp.Dispose()
    ' The Bitmap copy is disposed here, but the returned GraphicsPath belongs to the caller.
    Return gp
  End Function
#End Region

#Region "Dump array"
  Public Shared Sub DumpArray(ByVal arrayName As String, ByVal ab() As Byte)
    Dim iByte As Integer

    If ab.Length = 0 Then
      Exit Sub
    End If
    arrayName &= "({0})=0x{1:X}"

    For iByte = 0 To ab.GetUpperBound(0)
    Next iByte
  End Sub
#End Region

#Region "CRC Calculation"
  Public Shared Function Calcolo_CRC(ByRef buffer() As Byte) As UInt16
    Dim er As Boolean
    Dim j, c As UInt16
    Dim N As Integer
    Dim mask As UInt16
    Dim m As Integer
    Dim i As Integer

    ' The register starts at &HFFFF and uses the reflected polynomial &HA001, processing each byte
    ' low bit first, as in the CRC-16 used by Modbus.
    mask = &HA001
    j = &HFFFF
    ' Subtracting 2 from GetUpperBound stops the loop before the last two bytes, so those bytes
    ' are not included in the sum; a buffer of fewer than three bytes skips the loop and returns
    ' &HFFFF.
    N = buffer.GetUpperBound(0) - 2
    For m = 0 To N
      c = buffer(m)
      j = j Xor c
      For i = 0 To 7
        er = ((j And 1) = 1)
        ' Shifting a UInt16 is logical, so a zero enters at the top, and the bit shifted out
        ' decides whether the polynomial is applied.
        j = j >> 1
        If er Then
          j = j Xor mask
        End If
      Next i
    Next m

    Return j
  End Function
#End Region

  Public Shared Function GetDateForFileName(ByVal d As String) As String
    Dim str As String
    Dim actu As Char()

    actu = d.ToCharArray
    str = ""
    For Each c As Char In actu
      ' Keeps digits and the letters A, P and M in either case and drops separators, so the text
      ' can go into a file name, e.g. "3:45 pm" gives "345pm".
      If IsNumeric(c) Or Char.ToUpper(c) = "P"c Or Char.ToUpper(c) = "A"c Or Char.ToUpper(c) = "M"c Then
        str = str & c
      End If
    Next c
    Return str
  End Function

#Region "File functions"
#Region "Compress or expand a string for the specificate max column and return the value"
  Private Declare Auto Function PathCompactPathEx Lib "shlwapi.dll" (ByVal pszOut As String, ByVal pszSrc As String, ByVal cchMax As Integer, ByVal dwFlags As Integer) As Boolean
  Public Shared Function PathCompress(ByVal pszSrc As String, ByVal cchMax As Integer) As String
    Try
      Dim sBuff As String
      Dim lBuffSize As Integer
      Dim bTest As Boolean
      Dim intLen As Integer = pszSrc.Length

      ' An empty source skips the API call and is returned as it is.
      If pszSrc <> "" Then

        ' The buffer is never longer than the source and is sized to cchMax when the path must
        ' shrink; a failed API call or any exception returns the path unchanged.
        If cchMax >= intLen Then
          sBuff = New String(" "c, intLen)
        Else
          sBuff = New String(" "c, cchMax)
        End If
        lBuffSize = sBuff.Length
        bTest = PathCompactPathEx(sBuff, pszSrc, lBuffSize, 0)
        If bTest Then
          Return sBuff.Trim(ControlChars.NullChar)
        Else
          Return pszSrc
        End If
      End If
    Catch ex As Exception
      Return pszSrc
    End Try
    Return pszSrc

  End Function
#End Region

#End Region

#Region "Computer Time manipulation"
  Public Shared Sub Pause(ByVal mSec As Integer)
    ' Deadline in milliseconds on the TickCount clock.
    Dim ulTempDate As Integer = My.Computer.Clock.TickCount + mSec
    ' DoEvents lets other form events run during the pause, so their handlers can run while Pause
    ' is still waiting.
    Do Until My.Computer.Clock.TickCount >= ulTempDate
      'Delay the program for allowing reception all message,
      'without this delay, we lose some message
      Threading.Thread.Sleep(1)
      System.Windows.Forms.Application.DoEvents() 'Not stop main loop.
    Loop
  End Sub
#End Region

#Region "Check file/Directory"
  Public Shared Function IsValidFileName(ByVal fileNameAndPath As String) As Boolean
    Dim fileName As String
    Dim dirName As String
    Dim str() As String
    Dim c As Char

    fileName = String.Empty
    dirName = String.Empty
    ' Only DirectorySeparatorChar splits the path; the last segment is the file name, so a path
    ' that ends in a separator is rejected.
    str = fileNameAndPath.Split(Path.DirectorySeparatorChar)
    fileName = str(str.Length - 1)
    If fileName = "" Then
      Return False
    End If
    If str.Length > 1 Then
      dirName = fileNameAndPath.Replace(fileName, "")
    End If

    ' The name is checked against the invalid file-name characters and the directory part against
    ' the invalid path characters, so e.g. a '*' in the name fails; whether the file exists is not
    ' checked.
    For Each c In Path.GetInvalidFileNameChars
      If fileName.Contains(c) Then
        Return False
      End If
    Next c
    For Each c In Path.GetInvalidPathChars
      If dirName.Contains(c) Then
        Return False
      End If
    Next c

    Return True
  End Function

  Public Shared Function IsValidDir(ByVal directory As String) As Boolean
    ' An empty string is rejected; otherwise only forbidden characters are checked, not whether
    ' the directory exists.
    If directory = "" Then
      Return False
    End If
    For Each c In Path.GetInvalidPathChars
      If directory.Contains(c) Then
        Return False
      End If
    Next c

    Return True
  End Function
#End Region

#Region "Database functions"
  '' http://www.codeproject.com/KB/database/connection_strings.aspx
  Public Shared Function DBCopyTable(ByVal SourceDB As String, ByVal DestDB As String, ByVal TableName As String) As Boolean
    Dim cnxSouce As OleDbConnection = Nothing
    Dim cnxDest As OleDbConnection = Nothing
    Dim cmdSource As OleDbCommand

    Try
      cnxSouce = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SourceDB & "; Jet OLEDB:Database Password=;")
      cnxDest = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DestDB & "; Jet OLEDB:Database Password=;")
      ' SELECT ... INTO ... IN runs on the source connection and has Jet create the table in the
      ' destination file and copy its rows; apostrophes in the destination path are doubled so the
      ' path stays inside the quoted literal.
      cmdSource = New OleDbCommand("SELECT " & DBQuoteName(TableName) & ".* INTO " & DBQuoteName(TableName) & " IN '" & Replace(DestDB, "'", "''") & "' FROM " & DBQuoteName(TableName))

      cnxSouce.Open()
      cnxDest.Open()
      cmdSource.Connection = cnxSouce
      cmdSource.ExecuteNonQuery()
      cnxSouce.Close()
      cnxDest.Close()
      Return True
    Catch ex As OleDbException
      If ex.ErrorCode = -2147217900 Then
        ' La tabella esiste già nell'alberatura.!!!! OK
        ' Stop e continue
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      ' Any other failure, such as a file that cannot be opened, returns False with no detail.
      Return False
    Finally
      ' Disposing in Finally releases both connections whether the copy succeeded, failed or
      ' returned early.
      If cnxSouce IsNot Nothing Then cnxSouce.Dispose()
      If cnxDest IsNot Nothing Then cnxDest.Dispose()
    End Try
  End Function

  Public Shared Function DBAddColumnToTable(ByVal DBPath As String, ByVal TableName As String, ByVal ColumnName As String, ByVal ValueType As String) As Boolean
    Dim cmdSource As OleDbCommand
    Dim cnxSouce As OleDbConnection = Nothing

    Try
      cnxSouce = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DBPath & "; Jet OLEDB:Database Password=;")
      ' The names are bracketed by DBQuoteName, and ValueType supplies the column type in Jet SQL,
      ' e.g. TEXT(50).
      cmdSource = New OleDbCommand("ALTER TABLE " & DBQuoteName(TableName) & " ADD " & DBQuoteName(ColumnName) & " " & ValueType & ";", cnxSouce)

      cnxSouce.Open()
      cmdSource.Connection = cnxSouce
      cmdSource.ExecuteNonQuery()
      cnxSouce.Close()
      Return True
    Catch ex As Exception
      ' Every failure yields False, so the caller cannot tell one cause from another.
      Return False
    Finally
      If cnxSouce IsNot Nothing Then cnxSouce.Dispose()
    End Try
  End Function

  ' Encloses a table or column name in brackets so it cannot alter the SQL statement
  Private Shared Function DBQuoteName(ByVal name As String) As String
    ' Brackets inside the name are removed rather than escaped, e.g. "My]Table" becomes
    ' "[MyTable]".
    Return "[" & Replace(Replace(name, "[", ""), "]", "") & "]"
  End Function

#End Region
End Class

#End Region
