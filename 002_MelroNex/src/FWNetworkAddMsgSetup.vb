' Wizard page that edits a CNetworkAddMsgSetup object. SetLocalData binds the object, OnLoad
' enables radio options from the current action and the object's ModeConfig, SetControlData copies
' the object into the controls, and GetControlData copies them back. Change handlers on the two
' radio groups and the start address keep dependent controls enabled or bounded while the user
' edits. Both Action and SetLocalData must be set before the form loads, because OnLoad reads
' both.
#Region " Imports "

Imports MelroNex.EnumVarie
Imports Della.ClassTemperature
Imports VeldeTroLib
Imports DellaSTM32BusLib
#End Region 'Imports 


Public Class FWNetworkAddMsgSetup
    Inherits FWizardBase

#Region " Variables "
#Region "    Variables - Object "
#End Region 'Variables - Object 
    ''' <summary>
    ''' Filled by SetLocalData; OnLoad and both data copy methods dereference it, so it must be
    ''' assigned before any of them run.
    ''' </summary>
    Private m_NetworkAddMsgSetup As CNetworkAddMsgSetup = Nothing
    ''' <summary>
    ''' Stays ViewVariable when Action is never set. Only OnLoad reads it, so setting Action after
    ''' load does not change which options are enabled.
    ''' </summary>
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable
#End Region 'Variables 

#Region " Interface XXXXX "
#End Region 'Interface XXXXX 

#Region " Delegates"
#End Region 'Delegates

#Region "  Properties "

#End Region 'Properties 

#Region " Methods "

#Region "   New "
    Public Sub New()
        MyBase.New()

        Me.InitializeComponent()
        'inserisce qui il codice dopo InitializeComponent()

        m_OperationMode = New CTortalorRadioButtonsGroup(Me.frmOperationMode, "optOperationMode")
        m_SelNetworkAdd = New CTortalorRadioButtonsGroup(Me.frmSelNetworkAdd, "optSelNetworkAdd")
    End Sub

#End Region 'New

#Region "    Dispose "
    'Not used
#End Region 'Dispose

#Region "   Property "

#End Region 'Property

#Region "   Public "
    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' The base-typed argument is converted to CNetworkAddMsgSetup here, so the wizard must
        ' pass an object of that type.
        m_NetworkAddMsgSetup = value
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' ChangeDeviceSelGroup is offered only for the view, write-config or reset actions, and
        ' only when the setup runs in group mode.
        Me.m_OperationMode.EnableOption(CTortalorRadioButtonsGroup.eOperationMode.ChangeDeviceSelGroup, _
                                        (Me.m_Action = EnumVarie.eAction.ViewVariable Or _
                                        Me.m_Action = eAction.WriteConfig Or _
                                         Me.m_Action = eAction.ResetCmd) And _
                                        Me.m_NetworkAddMsgSetup.ModeConfig = CNetworkAddMsgSetup.eModeSetup.ModeGroupInstr)

        ' CurrentDevice can be chosen only when the setup runs on the device itself.
        Me.m_SelNetworkAdd.EnableOption(CTortalorRadioButtonsGroup.eSelNetworkAdd.CurrentDevice, _
                                  Me.m_NetworkAddMsgSetup.ModeConfig = CNetworkAddMsgSetup.eModeSetup.OnDevice)

    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub
    Public Overrides Sub GetControlData()
        MyBase.GetControlData()

        With m_NetworkAddMsgSetup
            .OperationMode = m_OperationMode.SelectedItem
            .SelNetworkAdd = m_SelNetworkAdd.SelectedItem
            .NetworkAdd = Me.m_NetworkAdd.Value
            .StartNetworkAddGroup = Me.m_StartNetworkAddGroup.Value
            .TotalInstrGroupNetwork = Me.m_TotalInstrGroupNetwork.Value

        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()

        With m_NetworkAddMsgSetup
            Me.m_NetworkAdd.Value = .NetworkAdd

            Me.m_OperationMode.SelectedItem = .OperationMode
            Me.m_SelNetworkAdd.SelectedItem = .SelNetworkAdd
            ' The start address is set before the total, so its change handler can update the
            ' total's maximum before the total is assigned.
            Me.m_StartNetworkAddGroup.Value = .StartNetworkAddGroup
            Me.m_TotalInstrGroupNetwork.Value = .TotalInstrGroupNetwork


        End With
    End Sub

#End Region 'Public

#Region "   Friend "
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As eAction)
            m_Action = value
        End Set
    End Property


#End Region 'Friend

#Region "   Private "

    Private WithEvents m_OperationMode As CTortalorRadioButtonsGroup
    Private WithEvents m_SelNetworkAdd As CTortalorRadioButtonsGroup

    Private Sub m_OperationMode_ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_OperationMode.ChangedValue
        ' The address choice applies only when a single device is being changed. The group count
        ' applies only when a selected group is being changed.
        Me.m_SelNetworkAdd.Enabled = Me.m_OperationMode.Value = CTortalorRadioButtonsGroup.eOperationMode.ChangeDevice
        Me.frmTotalInstrGroupNetwork.Enabled = Me.m_OperationMode.Value = CTortalorRadioButtonsGroup.eOperationMode.ChangeDeviceSelGroup
    End Sub

    Private Sub m_SelNetworkAdd_ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_SelNetworkAdd.ChangedValue
        ' The address field is editable only when a new device address is chosen.
        Me.m_NetworkAdd.Enabled = Me.m_SelNetworkAdd.Value = CTortalorRadioButtonsGroup.eSelNetworkAdd.NewDevice
    End Sub

    Private Sub m_StartNetworkAddGroup_ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_StartNetworkAddGroup.ChangedValue
        ' Keeps the start address plus the total within 248. For example, a start of 240 caps the
        ' total at 8, and a start of 0 allows 248.
        Me.m_TotalInstrGroupNetwork.Max = 248 - newValue
    End Sub

#End Region '   Private

#End Region 'Metodi

End Class
