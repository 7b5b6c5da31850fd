' Holds the addressing choices of a wizard step: configuration mode, operation mode, a selected
' single address, a group given by its size and first address, and the interface type. Each value
' sits behind a property whose Category and Description attributes label it in a property grid.
' CopyTo clones the values into another instance. LoadData and SaveData exchange them with
' My.Settings, using one set of keys for an empty or "Manual" name and a second set for
' "Automatic".
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel

'*************************************************************************
' Class CNetworkAddMsgSetup
'*************************************************************************
Public Class CNetworkAddMsgSetup : Inherits CDataWizardBase
    ''' <summary>ModeConfig: 0 one device on a point-to-point line (address scan), 1 a network of instruments.</summary>
    Public Enum eModeSetup
        OnDevice = 0
        ModeGroupInstr = 1
    End Enum
    ''' <summary>
    ''' Defaults until LoadData runs: the modes and the selection start at 0, while the address,
    ''' group size and first group address start at 1.
    ''' </summary>
    Private m_ModeConfig As Integer = 0
    Private m_OperationMode As Integer = 0
    Private m_SelNetworkAdd As Integer = 0
    Private m_NetworkAdd As Integer = 1
    Private m_SelInstrEthernet As Integer = 0
    Private m_TotalInstrGroupNetwork As Integer = 1
    Private m_StartNetworkAddGroup As Integer = 1
    ''' <summary>
    ''' Starts at 0. CopyTo copies it, but LoadData and SaveData neither read nor write it, so it
    ''' keeps its current value across a load.
    ''' </summary>
    Private m_InterfaceType As Integer

    Public Sub New()
        ' Hands this class's name to CDataWizardBase; a derived class uses the other constructor
        ' to pass its own name.
        MyBase.New("CNetworkAddMsgSetup")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
    End Sub

    Private Sub InitClass()
    End Sub

    <Category("Modality GP-IB"), _
    Description("GP-IB Config Mode of Comunication Instrument"), _
    [ReadOnly](False)> _
    Public Property ModeConfig() As Integer
        Get
            Return m_ModeConfig
        End Get
        Set(ByVal Value As Integer)
            m_ModeConfig = Value
        End Set
    End Property

    <Category("Modality GP-IB"), _
        Description("GP-IB Operation Mode"), _
        [ReadOnly](False)> _
    Public Property OperationMode() As Integer
        Get
            Return m_OperationMode
        End Get
        Set(ByVal Value As Integer)
            m_OperationMode = Value
        End Set
    End Property

    <Category("Modality GP-IB"), _
    Description("select Network Adress"), _
    [ReadOnly](False)> _
    Public Property SelNetworkAdd() As Integer
        Get
            Return m_SelNetworkAdd
        End Get
        Set(ByVal Value As Integer)
            m_SelNetworkAdd = Value
        End Set
    End Property

    <Category("Modality GP-IB"), _
   Description("Network Adress"), _
   [ReadOnly](False)> _
    Public Property NetworkAdd() As Integer
        Get
            Return m_NetworkAdd
        End Get
        Set(ByVal Value As Integer)
            m_NetworkAdd = Value
        End Set
    End Property


    <Category("Modality GP-IB"), _
   Description("Total Instr Group New Network"), _
   [ReadOnly](False)> _
    Public Property TotalInstrGroupNetwork() As Integer
        Get
            Return m_TotalInstrGroupNetwork
        End Get
        Set(ByVal Value As Integer)
            m_TotalInstrGroupNetwork = Value
        End Set
    End Property

    <Category("Modality GP-IB"), _
   Description("Start Network Add Group"), _
   [ReadOnly](False)> _
    Public Property StartNetworkAddGroup() As Integer
        Get
            Return m_StartNetworkAddGroup
        End Get
        Set(ByVal Value As Integer)
            m_StartNetworkAddGroup = Value
        End Set
    End Property

    <Category("Communication"),
    Description("Interface Type "),
    [ReadOnly](False)>
    Public Property InterfaceType() As Integer
        Get
            Return m_InterfaceType
        End Get
        Set(value As Integer)
            m_InterfaceType = value
        End Set
    End Property


    '*************************************************************************
    ' Overridable CopyTo class method
    '*************************************************************************
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        Dim Temp As CNetworkAddMsgSetup

        'Invoca il metodo ereditato
        MyBase.CopyTo(obj)

        ' The base fields are already copied by this point. CType then throws InvalidCastException
        ' if obj is not a CNetworkAddMsgSetup.
        Temp = CType(obj, CNetworkAddMsgSetup)

        With Temp
            .ModeConfig = ModeConfig
            .OperationMode = OperationMode
            .SelNetworkAdd = SelNetworkAdd
            .NetworkAdd = NetworkAdd
            .TotalInstrGroupNetwork = TotalInstrGroupNetwork
            .StartNetworkAddGroup = StartNetworkAddGroup
            ' InterfaceType is copied here, although the settings methods below leave it out.
            .InterfaceType = InterfaceType
        End With

    End Sub

    ''' <summary>
    ''' Loads the base data first, then picks the key set by NomeFile. An empty name and "Manual"
    ''' share the plain keys, and "Automatic" uses the keys ending in Automatic. Any other name
    ''' loads only the base part and leaves these fields unchanged.
    ''' </summary>
    Public Overrides Sub LoadData(ByVal NomeFile As String)
        MyBase.LoadData(NomeFile)

        With My.Settings
            Select Case NomeFile
                Case "", "Manual"
                    m_ModeConfig = .m_ModeConfig
                    m_OperationMode = .m_OperationMode
                    m_SelNetworkAdd = .m_SelNetworkAdd
                    m_NetworkAdd = .m_NetworkAdd
                    m_TotalInstrGroupNetwork = .m_TotalInstrGroupNetwork
                    m_StartNetworkAddGroup = .m_StartNetworkAddGroup
                Case "Automatic"
                    m_ModeConfig = .m_ModeConfigAutomatic
                    m_OperationMode = .m_OperationModeAutomatic
                    m_SelNetworkAdd = .m_SelNetworkAddAutomatic
                    m_NetworkAdd = .m_NetworkAddAutomatic
                    m_TotalInstrGroupNetwork = .m_TotalInstrGroupNetworkAutomatic
                    m_StartNetworkAddGroup = .m_StartNetworkAddGroupAutomatic
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Uses the same key choice as LoadData, so a Manual save and an Automatic save never overwrite
    ''' each other. It only assigns My.Settings values in memory; keeping them on disk needs a
    ''' My.Settings.Save call.
    ''' </summary>
    Public Overrides Sub SaveData(ByVal NomeFile As String)
        'Invoca il metodo ereditato
        MyBase.SaveData(NomeFile)

        With My.Settings
            Select Case NomeFile
                Case "", "Manual"
                    .m_ModeConfig = m_ModeConfig
                    .m_OperationMode = m_OperationMode
                    .m_SelNetworkAdd = m_SelNetworkAdd
                    .m_NetworkAdd = m_NetworkAdd
                    .m_TotalInstrGroupNetwork = m_TotalInstrGroupNetwork
                    .m_StartNetworkAddGroup = m_StartNetworkAddGroup
                Case "Automatic"
                    .m_ModeConfigAutomatic = m_ModeConfig
                    .m_OperationModeAutomatic = m_OperationMode
                    .m_SelNetworkAddAutomatic = m_SelNetworkAdd
                    .m_NetworkAddAutomatic = m_NetworkAdd
                    .m_TotalInstrGroupNetworkAutomatic = m_TotalInstrGroupNetwork
                    .m_StartNetworkAddGroupAutomatic = m_StartNetworkAddGroup
            End Select
        End With
    End Sub

End Class
