''' <summary>
''' Edits the display settings of a CDisplay record on a wizard page: number of digits, colour and
''' password. SetLocalData casts the shared wizard data to CDisplay. OnLoad reads the record's
''' instrument info to decide which radio groups are usable. SetControlData copies the stored values
''' into the controls, and GetControlData writes them back as Short. SetLocalData must run before
''' OnLoad, because OnLoad dereferences m_Display. In OnLoad, And and Or do not short-circuit, so
''' every flag is read. The digit group is enabled only for a UDM35 instrument that is also LSX_LSE,
''' HSX or TRX, and the colour group only for a UDM40.
''' </summary>
Public Class FWDisplay
    Inherits FWizardBase
    Private m_Display As CDisplay = Nothing
    Private m_DisplayDigit As CTortalorRadioButtonsGroup
    Private m_DisplayColor As CTortalorRadioButtonsGroup
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable


    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()


        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        m_DisplayDigit = New CTortalorRadioButtonsGroup(Me.frmDisplayDigit, "optDisplayDigit")
        m_DisplayColor = New CTortalorRadioButtonsGroup(Me.frmDisplayColor, "optDisplayColor")

    End Sub


    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        m_Display = CType(value, CDisplay)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        Dim InstrBaseInfo As CInstrBaseInfo = m_Display.ModInstr.InstrBaseInfo
        Me.m_DisplayColor.Enabled = InstrBaseInfo.IsUDM40
        Me.m_DisplayDigit.Enabled = InstrBaseInfo.IsUDM35 And (InstrBaseInfo.IsLSX_LSE Or InstrBaseInfo.IsHSX Or InstrBaseInfo.IsTRX)

        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)

        MyBase.OnShown(e)

    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_Display
            .DisplayDigit = CShort(Me.m_DisplayDigit.SelectedItem)
            .DisplayColor = CShort(Me.m_DisplayColor.SelectedItem)
            .Password = CShort(Me.m_Password.Value)

        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_Display
            Me.m_DisplayDigit.SelectedItem = .DisplayDigit
            Me.m_DisplayColor.SelectedItem = .DisplayColor
            Me.m_Password.Value = .Password

        End With
    End Sub

#Region "Proprietà"
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property
#End Region


End Class
