' Converts a floating-point reading into an integer plus a decimal-point scale index (0 to 17) and
' back, and formats it for a 4- or 6-digit display with a milli, K, M, G or T suffix.
' CScale4or6Digit fills an 18-entry table in which the total multiplier grows tenfold per index,
' with the plain unit at index 5. CFloatToIntDPScale builds or shares one such table. Assigning
' FloatValue searches that table for a fitting index, and IntDPScale goes the other way. Text and
' ToString format the stored integer with the chosen entry.
Option Strict On
Option Explicit On

Public Class CScale4or6Digit

  ''' <summary>
  ''' MoltiplicatoreTotale runs from 0.00001 at index 0 to 1e12 at index 17. Moltiplicatore times
  ''' the suffix gives the same factor: at index 7 in both tables, 0.1 K = 100.
  ''' </summary>
  Dim m_Scale(17) As ScaleType ' Indice da 0 a 17

  Public Sub New(ByVal numDigit As Integer)

    If numDigit <> 4 And numDigit <> 6 Then Throw New ArgumentOutOfRangeException("numDigit=" _
                                                                                 & numDigit.ToString, "Sono ammessi solo i valori 4 o 6")

    ' IsScale4Digit later tells the two tables apart only by the text at index 5, so the two
    ' builders must keep different texts there.
    If numDigit = 4 Then SetScale4Digit() Else SetScale6Digit()

  End Sub

  ''' <summary>
  ''' Four-digit table: indexes 0 and 1 show milli values with an "m" suffix, and index 2 shows
  ''' three decimals with no suffix. From index 3 on, each group of three shows two, one and no
  ''' decimals under a shared suffix.
  ''' </summary>
  Private Sub SetScale4Digit()
    ' Moltiplicatore per convertire da Single a Integer

    m_Scale(0).Moltiplicatore = 0.01!
    m_Scale(1).Moltiplicatore = 0.1!
    m_Scale(2).Moltiplicatore = 0.001!

    m_Scale(3).Moltiplicatore = 0.01!
    m_Scale(4).Moltiplicatore = 0.1!
    m_Scale(5).Moltiplicatore = 1.0!

    m_Scale(6).Moltiplicatore = 0.01!
    m_Scale(7).Moltiplicatore = 0.1!
    m_Scale(8).Moltiplicatore = 1.0!

    m_Scale(9).Moltiplicatore = 0.01!
    m_Scale(10).Moltiplicatore = 0.1!
    m_Scale(11).Moltiplicatore = 1.0!

    m_Scale(12).Moltiplicatore = 0.01!
    m_Scale(13).Moltiplicatore = 0.1!
    m_Scale(14).Moltiplicatore = 1.0!

    m_Scale(15).Moltiplicatore = 0.01!
    m_Scale(16).Moltiplicatore = 0.1!
    m_Scale(17).Moltiplicatore = 1.0!

    ' Stringa delle indicazioni
    m_Scale(0).Testo = "11.11m"
    m_Scale(1).Testo = "111.1m"
    m_Scale(2).Testo = "1.111"

    m_Scale(3).Testo = "11.11"
    m_Scale(4).Testo = "111.1"
    m_Scale(5).Testo = "1111"

    m_Scale(6).Testo = "11.11K"
    m_Scale(7).Testo = "111.1K"
    m_Scale(8).Testo = "1111K"

    m_Scale(9).Testo = "11.11M"
    m_Scale(10).Testo = "111.1M"
    m_Scale(11).Testo = "1111M"

    m_Scale(12).Testo = "11.11G"
    m_Scale(13).Testo = "111.1G"
    m_Scale(14).Testo = "1111G"

    m_Scale(15).Testo = "11.11T"
    m_Scale(16).Testo = "111.1T"
    m_Scale(17).Testo = "1111T"

    ' Unità di misura
    m_Scale(0).UnitaMisura = "m"
    m_Scale(1).UnitaMisura = "m"
    m_Scale(2).UnitaMisura = ""

    m_Scale(3).UnitaMisura = ""
    m_Scale(4).UnitaMisura = ""
    m_Scale(5).UnitaMisura = ""

    m_Scale(6).UnitaMisura = "K"
    m_Scale(7).UnitaMisura = "K"
    m_Scale(8).UnitaMisura = "K"

    m_Scale(9).UnitaMisura = "M"
    m_Scale(10).UnitaMisura = "M"
    m_Scale(11).UnitaMisura = "M"

    m_Scale(12).UnitaMisura = "G"
    m_Scale(13).UnitaMisura = "G"
    m_Scale(14).UnitaMisura = "G"

    m_Scale(15).UnitaMisura = "T"
    m_Scale(16).UnitaMisura = "T"
    m_Scale(17).UnitaMisura = "T"

    ' Formato conversione in stringa
    m_Scale(0).Formato = "#0.00"
    m_Scale(1).Formato = "##0.0"
    m_Scale(2).Formato = "0.000"
    m_Scale(3).Formato = "#0.00"
    m_Scale(4).Formato = "##0.0"
    m_Scale(5).Formato = "###0"

    m_Scale(6).Formato = "#0.00"
    m_Scale(7).Formato = "##0.0"
    m_Scale(8).Formato = "###0"
    m_Scale(9).Formato = "#0.00"
    m_Scale(10).Formato = "##0.0"
    m_Scale(11).Formato = "###0"

    m_Scale(12).Formato = "#0.00"
    m_Scale(13).Formato = "##0.0"
    m_Scale(14).Formato = "###0"

    m_Scale(15).Formato = "#0.00"
    m_Scale(16).Formato = "##0.0"
    m_Scale(17).Formato = "###0"

    'Moltiplicatre totali (risultano la multiprodotto dei precedenti)
    m_Scale(0).MoltiplicatoreTotale = 0.00001!
    ' This column drives conversions, while display uses Moltiplicatore, and it equals
    ' Moltiplicatore scaled by the suffix: index 0 is 0.01 milli = 0.00001, and index 8 is 1 K =
    ' 1000.
    m_Scale(1).MoltiplicatoreTotale = 0.0001!
    m_Scale(2).MoltiplicatoreTotale = 0.001!
    m_Scale(3).MoltiplicatoreTotale = 0.01!
    m_Scale(4).MoltiplicatoreTotale = 0.1!
    m_Scale(5).MoltiplicatoreTotale = 1.0!
    m_Scale(6).MoltiplicatoreTotale = 10.0!
    m_Scale(7).MoltiplicatoreTotale = 100.0!
    m_Scale(8).MoltiplicatoreTotale = 1000.0!
    m_Scale(9).MoltiplicatoreTotale = 10000.0!
    m_Scale(10).MoltiplicatoreTotale = 100000.0!
    m_Scale(11).MoltiplicatoreTotale = 1000000.0!
    m_Scale(12).MoltiplicatoreTotale = 10000000.0!
    m_Scale(13).MoltiplicatoreTotale = 100000000.0!
    m_Scale(14).MoltiplicatoreTotale = 1000000000.0!
    m_Scale(15).MoltiplicatoreTotale = 10000000000.0!
    m_Scale(16).MoltiplicatoreTotale = 100000000000.0!
    m_Scale(17).MoltiplicatoreTotale = 1000000000000.0!


  End Sub

  ''' <summary>
  ''' Six-digit table: indexes 0 to 5 carry no suffix and their Moltiplicatore equals the total, so
  ''' the display shows up to five decimals. The K to T groups reuse the four-digit multipliers with
  ''' wider formats.
  ''' </summary>
  Private Sub SetScale6Digit()
    ' Moltiplicatore per convertire da Single a Integer

    m_Scale(0).Moltiplicatore = 0.00001!
    m_Scale(1).Moltiplicatore = 0.0001!
    m_Scale(2).Moltiplicatore = 0.001!
    m_Scale(3).Moltiplicatore = 0.01!
    m_Scale(4).Moltiplicatore = 0.1!
    m_Scale(5).Moltiplicatore = 1.0!

    m_Scale(6).Moltiplicatore = 0.01!
    m_Scale(7).Moltiplicatore = 0.1!
    m_Scale(8).Moltiplicatore = 1.0!

    m_Scale(9).Moltiplicatore = 0.01!
    m_Scale(10).Moltiplicatore = 0.1!
    m_Scale(11).Moltiplicatore = 1.0!

    m_Scale(12).Moltiplicatore = 0.01!
    m_Scale(13).Moltiplicatore = 0.1!
    m_Scale(14).Moltiplicatore = 1.0!

    m_Scale(15).Moltiplicatore = 0.01!
    m_Scale(16).Moltiplicatore = 0.1!
    m_Scale(17).Moltiplicatore = 1.0!

    ' Stringa delle indicazioni
    m_Scale(0).Testo = "1.11111"
    m_Scale(1).Testo = "11.1111"
    m_Scale(2).Testo = "111.111"
    m_Scale(3).Testo = "1111.11"
    m_Scale(4).Testo = "11111.1"
    m_Scale(5).Testo = "111111"

    m_Scale(6).Testo = "1111.11K"
    m_Scale(7).Testo = "11111.1K"
    m_Scale(8).Testo = "111111K"

    m_Scale(9).Testo = "1111.11M"
    m_Scale(10).Testo = "11111.1M"
    m_Scale(11).Testo = "111111M"

    m_Scale(12).Testo = "1111.11G"
    m_Scale(13).Testo = "11111.1G"
    m_Scale(14).Testo = "111111G"

    m_Scale(15).Testo = "1111.11T"
    m_Scale(16).Testo = "11111.1T"
    m_Scale(17).Testo = "111111T"

    ' Unità di misura
    m_Scale(0).UnitaMisura = ""
    m_Scale(1).UnitaMisura = ""
    m_Scale(2).UnitaMisura = ""
    m_Scale(3).UnitaMisura = ""
    m_Scale(4).UnitaMisura = ""
    m_Scale(5).UnitaMisura = ""

    m_Scale(6).UnitaMisura = "K"
    m_Scale(7).UnitaMisura = "K"
    m_Scale(8).UnitaMisura = "K"

    m_Scale(9).UnitaMisura = "M"
    m_Scale(10).UnitaMisura = "M"
    m_Scale(11).UnitaMisura = "M"

    m_Scale(12).UnitaMisura = "G"
    m_Scale(13).UnitaMisura = "G"
    m_Scale(14).UnitaMisura = "G"

    m_Scale(15).UnitaMisura = "T"
    m_Scale(16).UnitaMisura = "T"
    m_Scale(17).UnitaMisura = "T"

    ' Formato conversione in stringa
    m_Scale(0).Formato = "0.00000"
    m_Scale(1).Formato = "#0.0000"
    m_Scale(2).Formato = "##0.000"
    m_Scale(3).Formato = "###0.00"
    m_Scale(4).Formato = "####0.0"
    m_Scale(5).Formato = "#####0"

    m_Scale(6).Formato = "###0.00"
    m_Scale(7).Formato = "####0.0"
    m_Scale(8).Formato = "#####0"

    m_Scale(9).Formato = "###0.00"
    m_Scale(10).Formato = "####0.0"
    m_Scale(11).Formato = "#####0"

    m_Scale(12).Formato = "###0.00"
    m_Scale(13).Formato = "####0.0"
    m_Scale(14).Formato = "#####0"

    m_Scale(15).Formato = "###0.00"
    m_Scale(16).Formato = "####0.0"
    m_Scale(17).Formato = "#####0"

    'Moltiplicatre totali (risultano la multiprodotto dei precedenti)
    m_Scale(0).MoltiplicatoreTotale = 0.00001!
    m_Scale(1).MoltiplicatoreTotale = 0.0001!
    m_Scale(2).MoltiplicatoreTotale = 0.001!
    m_Scale(3).MoltiplicatoreTotale = 0.01!
    m_Scale(4).MoltiplicatoreTotale = 0.1!
    m_Scale(5).MoltiplicatoreTotale = 1.0!
    m_Scale(6).MoltiplicatoreTotale = 10.0!
    m_Scale(7).MoltiplicatoreTotale = 100.0!
    m_Scale(8).MoltiplicatoreTotale = 1000.0!
    m_Scale(9).MoltiplicatoreTotale = 10000.0!
    m_Scale(10).MoltiplicatoreTotale = 100000.0!
    m_Scale(11).MoltiplicatoreTotale = 1000000.0!
    m_Scale(12).MoltiplicatoreTotale = 10000000.0!
    m_Scale(13).MoltiplicatoreTotale = 100000000.0!
    m_Scale(14).MoltiplicatoreTotale = 1000000000.0!
    m_Scale(15).MoltiplicatoreTotale = 10000000000.0!
    m_Scale(16).MoltiplicatoreTotale = 100000000000.0!
    m_Scale(17).MoltiplicatoreTotale = 1000000000000.0!


  End Sub


  ''' <summary>
  ''' Default property, so callers write scale(i); an index outside 0..17 throws from the array.
  ''' </summary>
  Default ReadOnly Property Scale(ByVal index As Integer) As ScaleType
    Get
      Return m_Scale(index)
    End Get
  End Property

  ReadOnly Property IndexScalaUnita() As Integer
    Get
      Return 5
    End Get
  End Property

  ReadOnly Property IsScale4Digit() As Boolean
    Get
      ' Digit mode is read back from the table rather than stored, and only the four-digit builder
      ' writes "1111" at index 5.
      Return m_Scale(IndexScalaUnita).Testo = "1111"
    End Get
  End Property

  ReadOnly Property IsScale6Digit() As Boolean
    Get
      Return m_Scale(IndexScalaUnita).Testo <> "1111"
    End Get
  End Property

  ''' <summary>
  ''' Item k of the result holds index startIndexDPScale + k, paired with that entry's Testo.
  ''' Passing end = start - 1 gives an empty array, and indexes outside 0..17 throw from the table.
  ''' </summary>
  Function ScaleToControlItem(ByVal startIndexDPScale As Integer, ByVal endIndexDPScale As Integer) As CListControlItem()

    Dim list(endIndexDPScale - startIndexDPScale) As CListControlItem
    For i As Integer = startIndexDPScale To endIndexDPScale
      list(i - startIndexDPScale) = New CListControlItem(m_Scale(i).Testo, i)
    Next

    Return list

  End Function

  Function ScaleToControlItem() As CListControlItem()

    Dim list(17) As CListControlItem
    For i As Integer = 0 To 17
      list(i) = New CListControlItem(m_Scale(i).Testo, i)
    Next

    Return list

  End Function

End Class

Public Class CFloatToIntDPScale

  Dim m_Float As Single
  Dim m_Value As Integer
  Dim m_DPScale As Integer
  Dim m_Scale As CScale4or6Digit = Nothing

  ''' <summary>
  ''' Shares the caller's table without any check, so a Nothing table fails at the first conversion
  ''' or formatting call.
  ''' </summary>
  Public Sub New(ByVal scale As CScale4or6Digit)


    m_Scale = scale

  End Sub

  Public Sub New(ByVal digit4or6 As Integer)
    ' Valori ammessi da costruttore: 4 o 6

    If digit4or6 <> 4 And digit4or6 <> 6 Then Throw New ArgumentOutOfRangeException("digit4or6=" _
                                                                                   & digit4or6.ToString, "Sono ammessi solo i valori 4 o 6")

    m_Scale = New CScale4or6Digit(digit4or6)

  End Sub

  Property FloatValue() As Single
    Get
      Return m_Float
    End Get
    Set(ByVal value As Single)
      m_Float = value
      ' If the conversion throws, m_Float already holds the new value while m_Value and m_DPScale
      ' keep the previous pair.
      ConvertFloatToIntDPScale()
    End Set
  End Property

  ReadOnly Property ShortValue() As Integer
    Get
      ' A four-digit table keeps values set through FloatValue below 10000. A six-digit table
      ' allows up to 999999, and IntDPScale accepts any integer, so this check can fire.
      If m_Value > 32767 Or m_Value < -32768 Then Throw New ApplicationException("Valore oltre i limiti del tipo short")
      Return CShort(m_Value)
    End Get
  End Property

  ReadOnly Property IntValue() As Integer
    Get
      Return m_Value
    End Get
  End Property

  ReadOnly Property DPScale() As Integer
    Get
      Return m_DPScale
    End Get
  End Property


  ''' <summary>
  ''' Neither argument is checked, and a DPScale outside 0..17 throws during conversion after both
  ''' fields are already overwritten. Example: IntDPScale(1234, 3) sets the float to 1234 × 0.01 =
  ''' 12.34.
  ''' </summary>
  Sub IntDPScale(ByVal i As Integer, ByVal DPScale As Integer)
    ' Impostazione Integer e DPScale (0...17)

    m_Value = i
    m_DPScale = DPScale
    ConvertIntDPScaleToFloat()

  End Sub

  Private Sub ConvertIntDPScaleToFloat()

    m_Float = m_Value * m_Scale(m_DPScale).MoltiplicatoreTotale

  End Sub

  ReadOnly Property Text() As String
    Get
      ' Uses Moltiplicatore rather than the total because the suffix carries the rest: on a
      ' four-digit table, 1234 at index 7 gives 123.4 and the text "123.4 K". Entries with no
      ' suffix keep a trailing space.
      Return (m_Value * m_Scale(m_DPScale).Moltiplicatore).ToString(m_Scale(m_DPScale).Formato) _
                                           & " " & m_Scale(m_DPScale).UnitaMisura
    End Get
  End Property

  ReadOnly Property Scale() As CScale4or6Digit
    Get
      Return m_Scale

    End Get
  End Property

  Public Overrides Function ToString() As String

    Return (m_Value * m_Scale(m_DPScale).Moltiplicatore).ToString(m_Scale(m_DPScale).Formato)

  End Function

  ''' <summary>
  ''' Scans upward and keeps the first index whose quotient lies in [1, Smax); because the
  ''' multipliers grow, that is the finest scale and keeps the most digits. Four-digit trace for
  ''' 12.345: indexes 0 to 2 give 1234500, 123450 and 12345, all at least 10000. Index 3 gives
  ''' 1234.5, so the result is 1234 at index 3.
  ''' </summary>
  Private Sub ConvertFloatToIntDPScale()

    Dim index As Integer = -1
    ' A lower bound of 1 leaves zero, negative values and anything below 0.00001 with no index, so
    ' they raise the exception below.
    Dim Serr As Single = 1.0!
    Dim Smax As Single = 1000000.0!

    If m_Scale.IsScale4Digit Then Smax = 10000.0!

    Dim SSingle As Single
    For i As Integer = 0 To 17
      ' Going through Decimal makes the divisor the Double nearest the constant's short decimal
      ' form, such as 0.0001, instead of the Single's binary approximation widened to Double.
      SSingle = CSng(m_Float / CDbl(CDec(m_Scale(i).MoltiplicatoreTotale)))
      If SSingle >= Serr And SSingle < Smax Then
        index = i : Exit For
      End If
    Next

    ' Values that are too large also end here: from 1e16 up with four digits, and from 1e18 up
    ' with six.
    If index = -1 Then Throw New ApplicationException("Valore Single non convertibile all'interno della scala prevista")

    ' Fix truncates toward zero, so the integer can lose digits: 1234 × 0.01 = 12.34 against
    ' 12.345, while m_Float keeps the assigned value. The quotient is below Smax, so it fits an
    ' Integer.
    m_Value = CInt(Microsoft.VisualBasic.Fix(SSingle))
    m_DPScale = index

  End Sub

End Class
