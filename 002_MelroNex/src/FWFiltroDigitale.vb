''' <summary>
''' Edits the Campo and Coeff values of a CFiltroDigitale record on a wizard page. SetLocalData
''' casts the shared wizard data to that type. OnLoad first sets the Campo control's range, decimal
''' places and unit from the record's Scale, then runs the base load. SetControlData and
''' GetControlData copy the two values between the record and the controls.
''' </summary>
Public Class FWFiltroDigitale
    Inherits FWizardBase
    Private m_FiltroDigitale As CFiltroDigitale = Nothing

    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        m_FiltroDigitale = CType(value, CFiltroDigitale)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ImpostaFilterScale()
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)

        MyBase.OnShown(e)

    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_FiltroDigitale
            ' CShort rounds halves to even and throws outside the Short range.
            .Campo = CShort(Me.m_Campo.Value)
            .Coeff = CShort(Me.m_Coeff.Value)

        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_FiltroDigitale
            Me.m_Campo.Value = .Campo
            Me.m_Coeff.Value = .Coeff

        End With
    End Sub
#Region "Proprietà"
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property
#End Region
#Region "Metodi"
    Private Sub ImpostaFilterScale()
        ' Recomputes the limits first, so the Scale values read below are current for this record.
        m_FiltroDigitale.SetLimitiCampo()
        Me.m_Campo.Min = m_FiltroDigitale.Scale.MinCampoFiltroDigitale
        Me.m_Campo.Max = m_FiltroDigitale.Scale.MaxCampoFiltroDigitale
        Me.m_Campo.DPScaleFixed = m_FiltroDigitale.Scale.DPCampoFiltroDigitale
        Me.m_Campo.UnitaIngegneristica = m_FiltroDigitale.Scale.UnitaMisuraCampoFiltroDigitale
    End Sub

#End Region
End Class
