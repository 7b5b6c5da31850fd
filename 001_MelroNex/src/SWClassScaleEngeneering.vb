Option Explicit On

''' <summary>
''' A shared table of 18 display scales. Indices 0–1 use prefix m, 2–5 none, then three each for K,
''' M, G and T. Within a group the decimal point moves right.
''' </summary>
Public Class CScale

#Region " Private Variable "
    Private Shared m_Scale(17) As ScaleType    'scala degli strumenti è definita per 18 valori di tipo ScaleType
#End Region 'Private Variable

#Region " Private Sub "
    Private Shared Sub SetScale()
        ' Moltiplicatore turns the raw short into the number shown before the prefix.
        ' MoltiplicatoreTotale turns it into the real value. Example at index 7: raw 1234 shows as
        ' 123.4 K and means 123400. At index 0, raw 1234 shows as 12.34 m and means 0.01234.
        m_Scale(0).Moltiplicatore = 0.01F
        m_Scale(1).Moltiplicatore = 0.1F
        m_Scale(2).Moltiplicatore = 0.001F
        m_Scale(3).Moltiplicatore = 0.01F
        m_Scale(4).Moltiplicatore = 0.1F
        m_Scale(5).Moltiplicatore = 1.0F
        m_Scale(6).Moltiplicatore = 0.01F
        m_Scale(7).Moltiplicatore = 0.1F
        m_Scale(8).Moltiplicatore = 1.0F
        m_Scale(9).Moltiplicatore = 0.01F
        m_Scale(10).Moltiplicatore = 0.1F
        m_Scale(11).Moltiplicatore = 1.0F
        m_Scale(12).Moltiplicatore = 0.01F
        m_Scale(13).Moltiplicatore = 0.1F
        m_Scale(14).Moltiplicatore = 1.0F
        m_Scale(15).Moltiplicatore = 0.01F
        m_Scale(16).Moltiplicatore = 0.1F
        m_Scale(17).Moltiplicatore = 1.0F

        ' These labels use the digit 1 to show where the decimal point falls, for display in list
        ' controls.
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

        m_Scale(0).MoltiplicatoreTotale = 0.00001F
        m_Scale(1).MoltiplicatoreTotale = 0.0001F
        m_Scale(2).MoltiplicatoreTotale = 0.001F
        m_Scale(3).MoltiplicatoreTotale = 0.01F
        m_Scale(4).MoltiplicatoreTotale = 0.1F
        m_Scale(5).MoltiplicatoreTotale = 1.0F
        m_Scale(6).MoltiplicatoreTotale = 10.0F
        m_Scale(7).MoltiplicatoreTotale = 100.0F
        m_Scale(8).MoltiplicatoreTotale = 1000.0F
        m_Scale(9).MoltiplicatoreTotale = 10000.0F
        m_Scale(10).MoltiplicatoreTotale = 100000.0F
        m_Scale(11).MoltiplicatoreTotale = 1000000.0F
        m_Scale(12).MoltiplicatoreTotale = 10000000.0F
        m_Scale(13).MoltiplicatoreTotale = 100000000.0F
        m_Scale(14).MoltiplicatoreTotale = 1000000000.0F
        m_Scale(15).MoltiplicatoreTotale = 10000000000.0F
        m_Scale(16).MoltiplicatoreTotale = 100000000000.0F
        m_Scale(17).MoltiplicatoreTotale = 1000000000000.0F
    End Sub
#End Region 'Private Sub

#Region " Public Member "
    ''' <summary> scala degli strumenti
    ''' </summary>
    ''' <param name="index">indice della scala degli strumenti</param>
    ''' <value>valore della scala degli strumenti</value>
    ''' <returns>scala degli strumenti - 18 valori </returns>
    Public Shared ReadOnly Property Scale(ByVal index As Integer) As ScaleType
        Get
            'verifico se scala è già stata settata
            If m_Scale(0).Formato Is Nothing Then
                ' A Nothing Formato in slot 0 marks the table as not yet filled. An index outside
                ' 0–17 throws.
                SetScale()
            End If
            Return m_Scale(index)
        End Get
    End Property

    ''' <summary>indice che identifica la scala delle Unità</summary>
    ''' <remarks>indipendetemente dallo strumento e dall'impostazione binaria (IEC o JEDEC) l'indice corrispondente
    ''' alla scala 'Unità' è 5</remarks>
    Public Shared ReadOnly Property IndexScalaUnita() As Integer
        Get
            Return 5
        End Get
    End Property

    ''' <summary>Funzione che mi permette di aggiungere gli elementi della scala al controllo</summary>
    ''' <param name="startIndexDPScale">Indice di partenza della scala</param>
    ''' <param name="endIndexDPScale">Indice di fine della scala</param>
    ''' <returns>ritorna un the items  (the Text and info DP Scale) to use in controll list</returns>
    Public Shared Function ScaleToControlItem(ByVal startIndexDPScale As Integer, _
                                              ByVal endIndexDPScale As Integer) As CListControlItem()

        ' The range is inclusive, giving end-start+1 items. Each ItemID is the scale index, so a
        ' selected item maps back to Scale(ItemID).
        Dim l(endIndexDPScale - startIndexDPScale) As CListControlItem

        For i As Integer = startIndexDPScale To endIndexDPScale
            l(i - startIndexDPScale) = New CListControlItem(Scale(i).Testo, i)
        Next

        Return l
    End Function

    ''' <summary>Funzione che mi permette di aggiungere gli elementi della scala dall'indice 2 al 17 al controllo</summary>
    ''' <returns>ritorna un the items  (the Text and info DP Scale) to use in controll list</returns>
    Public Shared Function ScaleToControlItem() As CListControlItem()
        ' Covers indices 2 to 17, which is 16 items, leaving out the two milli scales.
        Dim l(15) As CListControlItem

        For i As Integer = 2 To 17
            l(i - 2) = New CListControlItem(Scale(i).Testo, i)
        Next

        Return l
    End Function

    ''' <summary>Funzione che permette di convertire un Value Integer in un Testo con Scala e unita di Misura.</summary>
    ''' <param name="value">Valore numerico di tipo Interger da formattare</param>
    Public Shared Function ConvValueToString(ByVal value As Integer, ByVal DPScale As Integer, ByVal ui As String) As String
        Dim val As Single = value
        ' Example: value 1234, DPScale 7, ui "Hz" gives "123.4 KHz". The decimal separator follows
        ' the current culture.
        Return String.Format("{0} {1}{2}", (val * CScale.Scale(DPScale).Moltiplicatore).ToString(CScale.Scale(DPScale).Formato), _
                             CScale.Scale(DPScale).UnitaMisura, ui)
    End Function
#End Region 'Public Member
End Class

''' <summary>
''' Encodes a Single as a short of at most four digits plus a scale index, keeping about four
''' significant digits.
''' </summary>
Public Class CFloatToShortDPScale

    ''' <summary>Campo nello standard IEEE754 a precisione singola - 4 byte Single in Visual Basic</summary>
    Private m_Float As Single
    ''' <summary>Valore reale da Invare allo strumento - 2 byte Short in Visual Basic</summary>
    Private m_Value As Short
    ''' <summary> Indice contenente la Scala ed il Punto Decimale per il campo m_Reale</summary>
    Private m_DPScale As Short
    ''' <summary>variabile che mi permette, in fase di conversione, di utilizzare anche l'ulitma scala (limite della precisione 7 cifre).
    ''' di default è settata a false.</summary>
    Private m_SuperPrecision As Boolean = False

#Region " Public Member "
    ''' <summary>Converte un valore del tipo Float (IEEE754) in un valore composto da un numero di tipo Short ed un indice di tipo Short
    ''' rappresentante un punto decimale e una scala.</summary>
    ''' <param name="floatValue">Valore nel formato Float IEEE754</param>
    Public Sub New(ByVal floatValue As Single)
        m_Float = floatValue
        ConvertFloatToDPScale()
    End Sub

    ''' <summary>Converte un valore del tipo Float (IEEE754) in un valore composto da un numero di tipo Short ed un indice di tipo Short
    ''' rappresentante un punto decimale e una scala. In particolare il metodo permette di impostare un indice minimo che
    ''' rappresenta per il valore trasferito una minima precisione.</summary>
    ''' <param name="floatValue">Valore nel formato Float IEEE754</param>
    ''' <param name="dpScaleMin">Indice minimo della scala da Utilizzare nella conversione</param>
    Public Sub New(ByVal floatValue As Single, ByVal dpScaleMin As Short)
        m_Float = floatValue
        ConvertFloatToDPScale()
        'se scala è piu precisa della minima, peggiora la scala per motivi di omogeneità
        If (m_DPScale < dpScaleMin) Then
            ' Each step toward the coarser scale divides by 10 and rounds back to Short, losing
            ' one digit. Example: 3142 at index 2 with minimum 4 becomes 31, meaning 31.
            For indScale As Short = m_DPScale To CShort(dpScaleMin - 1)
                m_Value /= 10
            Next
            m_DPScale = dpScaleMin
        End If
    End Sub


    ''' <summary>Converte un valore del tipo Short e ad esso associato un indice di tipo Short rappresentante punto decimale e scala
    ''' in un valore formato Float (IEEE754).</summary>
    ''' <param name="shortValue">Numero nel formato Short</param>
    ''' <param name="dpScale">Indice rappresentante il punto decimale e la scala del numero da convertire</param>
    Public Sub New(ByVal shortValue As Short, ByVal dpScale As Short)
        m_Value = shortValue
        m_DPScale = dpScale

        ' Example: raw 1234 at index 8 gives 1234000.
        m_Float = m_Value * CScale.Scale(m_DPScale).MoltiplicatoreTotale
    End Sub

    Public ReadOnly Property FloatValue() As Single
        Get
            Return m_Float
        End Get
    End Property

    Public ReadOnly Property ShortValue() As Short
        Get
            Return m_Value
        End Get
    End Property

    Public ReadOnly Property DPScale() As Short
        Get
            Return m_DPScale
        End Get
    End Property

#End Region

#Region " Private Member"
    ''' <summary>Calcola Valore Reale da trasferire ed Indice di Scala</summary>
    Private Sub ConvertFloatToDPScale()
        'da un valore certo ricaviamo il valore da mandare via seriale all'apparecchiatura ed il punto decimale
        Try
            Dim ind As Integer = CScale.IndexScalaUnita
            Dim fl As Single = m_Float

            ' Values below 0.001 become 0 at index 2. From 0.001 to 10 the value is multiplied by
            ' 1000 at index 2, so 3.1416 becomes 3142. From 10 to 100 it is multiplied by 100 at
            ' index 3, and from 100 to 1000 by 10 at index 4.
            If Math.Abs(fl) >= 0.0F And Math.Abs(fl) < 0.001 Then
                'il valore è zero
                fl = 0.0F
                ind = 2
            ElseIf Math.Abs(fl) >= 0.001 And Math.Abs(fl) < 10 Then
                ' il valore n, m, u
                fl = fl * 1000
                ind = 2
                If m_SuperPrecision Then
                    If Math.Abs(fl) >= 0.001 And Math.Abs(fl) < 1 Then
                        fl = fl * 10000
                        ind = 1
                    End If
                End If
            ElseIf Math.Abs(fl) >= 10 And Math.Abs(fl) < 100 Then
                fl = fl * 100
                ind = 3
            ElseIf Math.Abs(fl) >= 100 And Math.Abs(fl) < 1000 Then
                fl = fl * 10
                ind = 4
            ElseIf Math.Abs(fl) >= 1000 And Math.Abs(fl) < 10000 Then
                ind = 5
                'siamo già in unità
            ElseIf Math.Abs(fl) >= 10000 Then
                If Single.IsInfinity(fl) Then
                    fl = 1.0F
                    ind = 18
                Else
                    ' Each division by 10 moves up one scale. Example: 123456 becomes 1234.56 at
                    ' index 7, stored as 1235, meaning 123500.
                    Do While Math.Abs(fl) >= 10000 AndAlso ind < 17
                        fl = fl / 10
                        ind = ind + 1
                    Loop
                End If
            End If

            ' CShort rounds to nearest with ties to even. NaN falls through every band with index
            ' 5 and throws here, ending in the catch as 0 at index 2.
            m_Value = CShort(fl)
            m_DPScale = CShort(ind)
        Catch ex As Exception
            m_Value = 0
            m_DPScale = 2
        End Try
    End Sub

#End Region 'Private Member

    Public Overrides Function ToString() As String
        ' Shows the scaled number with its prefix only. m_DPScale must be within 0–17.
        Return String.Format("{0} {1}", (m_Value * CScale.Scale(m_DPScale).Moltiplicatore).ToString(CScale.Scale(m_DPScale).Formato), _
                             CScale.Scale(m_DPScale).UnitaMisura)
    End Function

End Class

''' <summary>
''' Puts two values on the coarser of their two scales. Example: 12.5 encodes as 1250 at index 3 and
''' 250 as 2500 at index 4. The first becomes 125 at index 4, which shows as 12.5.
''' </summary>
Public Class CFloatToShortDPSameScale
    Private m_FirstValue As Short
    Private m_SecondValue As Short
    Private m_DPScale As Short

    ''' <summary>Data una coppia di valori ritorna una coppia di valori appartenenti allo stesso punto decimale e scala
    ''' tale che tutti i valori abbiano la migliore precisione possibile.</summary>
    ''' <param name="firstFloatValue"></param>
    ''' <param name="secondFloatValue"></param>
    Public Sub New(ByVal firstFloatValue As Single, ByVal secondFloatValue As Single)
        Dim singolo1 As New CFloatToShortDPScale(firstFloatValue)
        Dim singolo2 As New CFloatToShortDPScale(secondFloatValue)

        Dim v1 As Short = singolo1.ShortValue
        Dim v2 As Short = singolo2.ShortValue
        Dim ind As Short

        If singolo1.DPScale = singolo2.DPScale Then
            ind = singolo1.DPScale
        ElseIf singolo1.DPScale > singolo2.DPScale Then
            For indScale As Short = singolo2.DPScale To CShort(singolo1.DPScale - 1)
                ' Each step divides by 10 with rounding, so a small value on the finer scale can
                ' reach 0.
                v2 = CShort(v2 / 10)
            Next
            ind = singolo1.DPScale
        Else
            For indScale As Short = singolo1.DPScale To CShort(singolo2.DPScale - 1)
                v1 = CShort(v1 / 10)
            Next
            ind = singolo2.DPScale
        End If

        m_FirstValue = v1
        m_SecondValue = v2
        m_DPScale = ind
    End Sub

    Public ReadOnly Property ValueFirst() As Short
        Get
            Return m_FirstValue
        End Get
    End Property

    Public ReadOnly Property ValueSecond() As Short
        Get
            Return m_SecondValue
        End Get
    End Property

    Public ReadOnly Property DPScale() As Short
        Get
            Return m_DPScale
        End Get
    End Property
End Class
