''' <summary>
''' A wizard form that edits a CModInstr record through a program-name text box and four
''' radio-button groups: instrument model and slots A, B and C. SetLocalData must supply the record
''' before SetControlData or GetControlData runs, because both work on it directly. SetControlData
''' loads the record into the controls, and GetControlData writes the selections back as Int16.
''' Change handlers on the model and slot groups enable or disable options in other groups.
''' </summary>
Public Class FWModInstr
    Inherits FWizardBase

    Private m_ModInstr As CModInstr = Nothing
    Private WithEvents m_ModelloStrumento As CTortalorRadioButtonsGroup
    Private m_SlotA As CTortalorRadioButtonsGroup
    Private WithEvents m_SlotB As CTortalorRadioButtonsGroup
    Private WithEvents m_SlotC As CTortalorRadioButtonsGroup
    ''' <summary>
    ''' Defaults to ViewVariable, so the program-name label and box stay visible unless Action is
    ''' set to ReadConfig before OnLoad runs.
    ''' </summary>
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        InitializeComponent()

        m_ModelloStrumento = New CTortalorRadioButtonsGroup(Me.frmModInstr, "optModInstr")
        m_SlotA = New CTortalorRadioButtonsGroup(Me.frmSlotA, "optSlotA")
        m_SlotB = New CTortalorRadioButtonsGroup(Me.frmSlotB, "optSlotB")
        m_SlotC = New CTortalorRadioButtonsGroup(Me.frmSlotC, "optSlotC")
    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' The cast throws if the wizard is given data of any other type.
        m_ModInstr = DirectCast(value, CModInstr)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Me.Label1.Visible = (Me.m_Action <> EnumVarie.eAction.ReadConfig)
        Me.txtProgramName.Visible = (Me.m_Action <> EnumVarie.eAction.ReadConfig)

        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With Me.m_ModInstr
            .NomeProgramma = Me.txtProgramName.Text
            ' Each selection is narrowed from Int32 to Int16, so an item index above 32767 would
            ' throw an overflow here.
            .ModelloStrumento = CType(m_ModelloStrumento.SelectedItem, System.Int16)

            .SlotA = CType(m_SlotA.SelectedItem, System.Int16)
            .SlotB = CType(m_SlotB.SelectedItem, System.Int16)
            .SlotC = CType(m_SlotC.SelectedItem, System.Int16)

        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With Me.m_ModInstr
            Me.txtProgramName.Text = .NomeProgramma
            m_ModelloStrumento.SelectedItem = CType(.ModelloStrumento, System.Int32)

            m_SlotA.SelectedItem = CType(.SlotA, System.Int32)
            m_SlotB.SelectedItem = CType(.SlotB, System.Int32)
            m_SlotC.SelectedItem = CType(.SlotC, System.Int32)
        End With
    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            Me.m_Action = value
        End Set
    End Property

    Private Sub m_ModelloStrumento_ChangedItem() Handles m_ModelloStrumento.ChangedItem
        ' Model 3 disables the first four slot A options, and any other model enables them again.
        m_SlotA.EnableItem(0, Me.m_ModelloStrumento.SelectedItem <> 3)
        m_SlotA.EnableItem(1, Me.m_ModelloStrumento.SelectedItem <> 3)
        m_SlotA.EnableItem(2, Me.m_ModelloStrumento.SelectedItem <> 3)
        m_SlotA.EnableItem(3, Me.m_ModelloStrumento.SelectedItem <> 3)
    End Sub

    Private Sub m_SlotB_ChangedItem(ByVal oldItem As Integer, ByVal newItem As Integer) Handles m_SlotB.ChangedItem
        ' This handler and the next one work as a pair, so slot B option 3 and slot C option 4
        ' can't both be chosen.
        Me.m_SlotC.EnableItem(4, Me.m_SlotB.SelectedItem <> 3)
    End Sub

    Private Sub m_SlotC_ChangedItem(ByVal oldItem As Integer, ByVal newItem As Integer) Handles m_SlotC.ChangedItem
        Me.m_SlotB.EnableItem(3, Me.m_SlotC.SelectedItem <> 4)
    End Sub
End Class
