''' <summary>
''' A wizard page for editing a linearization table held in a CLinearize object, with up to 16 pairs
''' of input and output coordinates. SetLocalData must store that object first, because OnLoad, the
''' scale setup and the data copy methods all read it. OnLoad builds the title and sets the digit
''' count, limits and decimal point of every coordinate box from the instrument's scale.
''' SetControlData and GetControlData copy the point count and all 16 pairs between the object and
''' the controls. Changing the count enables only that many pairs and zeroes the rest, and
''' ValidateData requires the active inputs to be non-decreasing before OK or Next.
''' </summary>
Public Class FWLinearize
    Inherits FWizardBase
    Private m_Linearize As CLinearize = Nothing
    Private WithEvents m_NumSpezzate As CTortalorComboBox
    ''' <summary>
    ''' Both arrays have 16 elements, indices 0 to 15, and index i of the input array pairs with
    ''' index i of the output array.
    ''' </summary>
    Private m_CoordinateIn(15) As FensaVik4or6DigitBox
    Private m_CoordinateOut(15) As FensaVik4or6DigitBox
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        m_NumSpezzate = New CTortalorComboBox(cmbNumSpezzate)
        ' The choices run from 2 to 16, and each item carries its integer, which SelectedItem
        ' returns and the other methods use as the count of active pairs.
        For i As Integer = 2 To 16
            m_NumSpezzate.ctrl.Items.Add(New CListControlItem(i.ToString, i))
        Next
        ' The designer boxes are gathered into arrays so that the other methods can loop by index,
        ' with box 1 stored at index 0 and box 16 at index 15.
        m_CoordinateIn(0) = m_LinearizeIn1
        m_CoordinateOut(0) = m_LinearizeOut1
        m_CoordinateIn(1) = m_LinearizeIn2
        m_CoordinateOut(1) = m_LinearizeOut2
        m_CoordinateIn(2) = m_LinearizeIn3
        m_CoordinateOut(2) = m_LinearizeOut3
        m_CoordinateIn(3) = m_LinearizeIn4
        m_CoordinateOut(3) = m_LinearizeOut4
        m_CoordinateIn(4) = m_LinearizeIn5
        m_CoordinateOut(4) = m_LinearizeOut5
        m_CoordinateIn(5) = m_LinearizeIn6
        m_CoordinateOut(5) = m_LinearizeOut6
        m_CoordinateIn(6) = m_LinearizeIn7
        m_CoordinateOut(6) = m_LinearizeOut7
        m_CoordinateIn(7) = m_LinearizeIn8
        m_CoordinateOut(7) = m_LinearizeOut8
        m_CoordinateIn(8) = m_LinearizeIn9
        m_CoordinateOut(8) = m_LinearizeOut9
        m_CoordinateIn(9) = m_LinearizeIn10
        m_CoordinateOut(9) = m_LinearizeOut10
        m_CoordinateIn(10) = m_LinearizeIn11
        m_CoordinateOut(10) = m_LinearizeOut11
        m_CoordinateIn(11) = m_LinearizeIn12
        m_CoordinateOut(11) = m_LinearizeOut12
        m_CoordinateIn(12) = m_LinearizeIn13
        m_CoordinateOut(12) = m_LinearizeOut13
        m_CoordinateIn(13) = m_LinearizeIn14
        m_CoordinateOut(13) = m_LinearizeOut14
        m_CoordinateIn(14) = m_LinearizeIn15
        m_CoordinateOut(14) = m_LinearizeOut15
        m_CoordinateIn(15) = m_LinearizeIn16
        m_CoordinateOut(15) = m_LinearizeOut16

    End Sub
    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' DirectCast throws InvalidCastException if the data object is not a CLinearize, so this
        ' page accepts only that type or a type derived from it.
        m_Linearize = DirectCast(value, CLinearize)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        Dim infB As CInstrBaseInfo = m_Linearize.ModInstr.InstrBaseInfo
        Dim strCaption As String = CWelneRelGlobal.ResourcesString("tmCaptionLinearize")
        lblTitle.Text = String.Format(strCaption, "")
        ' A channel name is added to the title only for TF1 or TF2 instruments. The exact class
        ' name CLinearize selects channel A and any other class name selects channel F, while
        ' other instruments keep the caption with an empty argument.
        If (infB.IsTF1 Or infB.IsTF2) Then
            If m_Linearize.ClassName = "CLinearize" Then
                lblTitle.Text = String.Format(strCaption, CWelneRelGlobal.ResourcesString("tmCanaleA"))
            Else
                lblTitle.Text = String.Format(strCaption, CWelneRelGlobal.ResourcesString("tmCanaleF"))
            End If
        End If

        ImpostaScalaIn()
        ImpostaScalaOut()
        MyBase.OnLoad(e)
    End Sub
    Public Overrides Sub GetControlData()
        MyBase.GetControlData()

        With m_Linearize
            ' All 16 pairs are copied whatever the count is, so the inactive pairs go back as the
            ' zeros left by the count change handler.
            .NumSpezzate = m_NumSpezzate.SelectedItem
            For i As Integer = 0 To 15
                .CoordinateIn(i) = m_CoordinateIn(i).Value
                .CoordinateOut(i) = m_CoordinateOut(i).Value
            Next
        End With
    End Sub
    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_Linearize
            m_NumSpezzate.SelectedItem = .NumSpezzate
            For i As Integer = 0 To 15
                m_CoordinateIn(i).Value = .CoordinateIn(i)
                m_CoordinateOut(i).Value = .CoordinateOut(i)
            Next
        End With
    End Sub
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property
    Private Sub ImpostaScalaIn()
        Dim infB As CInstrBaseInfo = m_Linearize.ModInstr.InstrBaseInfo
        ' Scale is the default, and only a UDM60 instrument whose data class name is CLinearizeB
        ' switches to ScaleB.
        Dim scala As CScaleMisuraDisplay = m_Linearize.Scale

        If infB.IsUDM60 Then
            If m_Linearize.ClassName = "CLinearizeB" Then
                scala = m_Linearize.ScaleB
            End If
            ' A UDM60 instrument gets 6 digits per box and any other instrument gets 4.
            For i As Integer = 0 To 15
                m_CoordinateIn(i).Digit4or6 = 6
                m_CoordinateIn(i).Digit4or6 = 6
            Next
        Else
            For i As Integer = 0 To 15
                m_CoordinateIn(i).Digit4or6 = 4
                m_CoordinateIn(i).Digit4or6 = 4
            Next
        End If
       
        ' Input boxes are bounded by the electrical scale, taking its start as Min, its end as
        ' Max, and also its decimal point and unit.
        For i As Integer = 0 To 15
            m_CoordinateIn(i).Min = scala.InizioScalaElettricaImpostata
            m_CoordinateIn(i).Max = scala.FineScalaElettricaImpostata
            m_CoordinateIn(i).DPScaleFixed = scala.DigitalPointScalaElettricaImpostata
            m_CoordinateIn(i).UnitaIngegneristica = scala.UnitaMisuraScalaElettrica
        Next

    End Sub
    Private Sub ImpostaScalaOut()


        Dim infB As CInstrBaseInfo = m_Linearize.ModInstr.InstrBaseInfo
        Dim scala As CScaleMisuraDisplay = m_Linearize.Scale
        If infB.IsUDM60 Then
            If m_Linearize.ClassName = "CLinearizeB" Then
                scala = m_Linearize.ScaleB
            End If
            For i As Integer = 0 To 15
                m_CoordinateOut(i).Digit4or6 = 6
                m_CoordinateOut(i).Digit4or6 = 6
            Next
        Else
            For i As Integer = 0 To 15
                m_CoordinateOut(i).Digit4or6 = 4
                m_CoordinateOut(i).Digit4or6 = 4
            Next
        End If
        For i As Integer = 0 To 15

            ' With an inverted scale the bounds are swapped, so a display scale of 0 to 100 gives
            ' Min 100 and Max 0. Output boxes get no unit.
            If m_Linearize.ScalaInvertita Then
                m_CoordinateOut(i).Min = scala.FineScalaDisplay
                m_CoordinateOut(i).Max = scala.InizioScalaDisplay
            Else
                m_CoordinateOut(i).Min = scala.InizioScalaDisplay
                m_CoordinateOut(i).Max = scala.FineScalaDisplay
            End If
            m_CoordinateOut(i).DPScaleFixed = scala.DigitalPointScalaDisplay

        Next
    End Sub

    Private Sub m_NumSpezzate_ChangedItem() Handles m_NumSpezzate.ChangedItem
        Dim i As Integer
        ' With a count of 5, indices 0 to 4 are enabled and indices 5 to 15 are disabled with
        ' their values set to 0.
        For i = 0 To m_NumSpezzate.SelectedItem - 1
            m_CoordinateIn(i).Enabled = True
            m_CoordinateOut(i).Enabled = True
        Next
        For i = m_NumSpezzate.SelectedItem To 15
            m_CoordinateIn(i).Enabled = False
            m_CoordinateIn(i).Value = 0
            m_CoordinateOut(i).Enabled = False
            m_CoordinateOut(i).Value = 0
        Next
    End Sub
    Protected Overrides Function ValidateData() As Boolean

        ' The ordering check runs only for OK or Next. Other button results go straight to the
        ' base validation.
        If (ButtonRet = EButtonRet.ButtonOk) Or (ButtonRet = EButtonRet.ButtonNext) Then
            ' Each active input is compared with the one before it, and equal values pass. For
            ' example, inputs 10, 10, 20 pass, but 10 followed by 5 shows the message and returns
            ' False before the base validation runs. Output values are not checked.
            For i As Integer = 1 To m_NumSpezzate.SelectedItem - 1
                If m_CoordinateIn(i - 1).Value > m_CoordinateIn(i).Value Then
                    MsgBox(CWelneRelGlobal.ResourcesString("tmErrorLinearizeInValue"), MsgBoxStyle.Information)
                    Return False
                End If
            Next
        End If

        Return MyBase.ValidateData()
    End Function
    
End Class
