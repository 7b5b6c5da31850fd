''' <summary>
''' Wizard page for editing a communication configuration: SetLocalData stores the page's data
''' object as m_CommConfig, which must happen before SetControlData or GetControlData run.
''' SetControlData copies interface type, baud rate and COM port into the controls, and
''' GetControlData writes the selections and password back. The Action property should be set before
''' the page is shown, since OnShown uses it to decide whether interface option 0 and the password
''' frame are enabled. Selecting interface item 0 disables the baud-rate frame.
''' </summary>
Public Class FWCommConfig
    Inherits FWizardBase

    Dim m_CommConfig As CCommConfig = Nothing

    Private WithEvents m_InterfaceType As CTortalorRadioButtonsGroup
    Private m_BaudRate As CTortalorComboBox
    Private m_ComPort As CTortalorComboBox

    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()

        InitializeComponent()

        m_InterfaceType = New CTortalorRadioButtonsGroup(Me.frmInterfaceType, "optInterfaceType")

        m_BaudRate = New CTortalorComboBox(Me.cmbBaudRate)
        m_BaudRate.AddRange("optBaudRate", 0, 4)

        m_ComPort = New CTortalorComboBox(Me.cmbComPort)
        For i As Integer = 0 To 9
            ' The displayed number is one more than the stored value, so item value 2 is shown as
            ' port 3.
            m_ComPort.ctrl.Items.Add(New CListControlItem(String.Format(ResourcesString(3011), i + 1), i))
        Next
    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        m_CommConfig = value
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        ' Interface option 0 can be selected only when the action is something other than
        ' ViewVariable.
        m_InterfaceType.EnableItem(0, m_Action <> EnumVarie.eAction.ViewVariable)
        Me.frmPassword.Enabled = ((m_Action = EnumVarie.eAction.AutomaticDataDownload) _
                                  Or (m_Action = EnumVarie.eAction.ManualDataDownload) _
                                  Or (m_Action = EnumVarie.eAction.ReadConfig) _
                                  Or (m_Action = EnumVarie.eAction.WriteConfig) _
                                  Or (m_Action = EnumVarie.eAction.ResetCmd))
        MyBase.OnShown(e)
    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_CommConfig
            .InterfaceType = m_InterfaceType.SelectedItem
            .BaudRate = m_BaudRate.SelectedItem
            ' This page has no controls for parity or stop bits, so both are always stored as 0.
            .Parity = 0
            .StopBits = 0
            .Password = m_Password.Value
            .ComPort = m_ComPort.SelectedItem
        End With

    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_CommConfig
            m_InterfaceType.SelectedItem = .InterfaceType
            m_BaudRate.SelectedItem = .BaudRate
            ' The password control is always reset to 0 instead of being loaded from the
            ' configuration.
            m_Password.Value = 0
            m_ComPort.SelectedItem = .ComPort
        End With

    End Sub
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal Value As EnumVarie.eAction)
            m_Action = Value
        End Set
    End Property

    Private Sub m_InterfaceType_ChangedItem(ByVal oldItem As Integer, ByVal newItem As Integer) Handles m_InterfaceType.ChangedItem
        frmBaudRate.Enabled = (newItem <> 0)
    End Sub
End Class
