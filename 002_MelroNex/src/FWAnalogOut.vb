''' <summary>
''' Wizard page that edits a CAnalogOut object's channel, minimum and maximum output percentages,
''' and signal type. SetLocalData binds the object. SetControlData copies its values into the
''' controls, and GetControlData writes them back as Short values. OnLoad reads the bound object, so
''' SetLocalData must run before the form loads.
''' </summary>
Public Class FWAnalogOut
    Inherits FWizardBase

    Private m_AnalogOut As CAnalogOut = Nothing
    Private m_Channel As CTortalorComboBox
    Private m_TypeSignalOut As CTortalorRadioButtonsGroup
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata InitializeComponent
        m_Channel = New CTortalorComboBox(cmbChannel)
        m_Channel.AddRange("optChannel", 0, 1)
        m_TypeSignalOut = New CTortalorRadioButtonsGroup(frmTypeSignalOut, "optTypeSignalOut")

        ' Both limits accept values from 0 to 1000 and are shown in percent.
        m_MinOut.Min = 0
        m_MinOut.Max = 1000
        m_MinOut.DPScaleFixed = 4
        m_MinOut.UnitaIngegneristica = "%"

        m_MaxOut.Min = 0
        m_MaxOut.Max = 1000
        m_MaxOut.DPScaleFixed = 4
        m_MaxOut.UnitaIngegneristica = "%"

    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)

        ' The wizard data is treated as a CAnalogOut, so a different data type fails here with an
        ' InvalidCastException.
        m_AnalogOut = value
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The channel frame is shown only for IsUDM60 instruments.
        frmChannel.Visible = m_AnalogOut.ModInstr.InstrBaseInfo.IsUDM60
        ' se è abilitata l'uscita analogica quando TF = 6
        frmChannel.Enabled = (m_AnalogOut.RangeTF12.TFxFunction <> EnumVarie.eTFx_Function.SingleDifferential)
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_AnalogOut
            .Channel = CShort(m_Channel.SelectedItem)
            ' CShort rounds fractional values half to even, so 12.5 is stored as 12.
            .MinOut = CShort(m_MinOut.Value)
            .MaxOut = CShort(m_MaxOut.Value)
            .TypeSignalOut = CShort(m_TypeSignalOut.SelectedItem)
        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_AnalogOut
            m_Channel.SelectedItem = .Channel
            m_MinOut.Value = .MinOut
            m_MaxOut.Value = .MaxOut
            m_TypeSignalOut.SelectedItem = .TypeSignalOut
        End With
    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property

End Class
