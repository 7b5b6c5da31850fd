' Edits the network address and baud rate held by a CSerialComm object. SetLocalData binds that
' object, SetControlData copies its values into the controls, and GetControlData writes the
' control values back. Both copy methods dereference m_SerialComm, which starts as Nothing, so
' SetLocalData must run before either of them.
Imports MelroNex.MKG


Public Class FWSerialComm
    Dim m_SerialComm As CSerialComm = Nothing

    Dim m_BaudRate As CTortalorRadioButtonsGroup
    Dim m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        Me.InitializeComponent()
        m_BaudRate = New CTortalorRadioButtonsGroup(Me.frmRS485BaudRate, "optRS485BaudRate")
    End Sub

    Protected Overrides Sub SetLocalData(value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' The CDataWizardBase argument is converted to CSerialComm here, so at run time it must be
        ' a CSerialComm or the assignment throws.
        m_SerialComm = value
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)



    End Sub

    Protected Overrides Sub OnShown(e As System.EventArgs)
        MyBase.OnShown(e)

    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()

        With m_SerialComm
            .NetworkAdd = m_NetworkAdd.Value
            .BaudRate = m_BaudRate.SelectedItem
        End With
    End Sub

    Overrides Sub SetControlData()
        MyBase.SetControlData()

        With m_SerialComm
            m_NetworkAdd.Value = .NetworkAdd
            m_BaudRate.SelectedItem = .BaudRate
        End With

    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal Value As EnumVarie.eAction)
            m_Action = Value
        End Set
    End Property
End Class
