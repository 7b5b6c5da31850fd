' Holds serial-link settings (port number, interface type, baud rate, parity, stop bits and
' password) as plain integers and keeps them in the application's user settings under two
' profiles. LoadData and SaveData choose the profile from the name they are given: "" and "Manual"
' share one set of settings keys, and "Automatic" uses the keys ending in Automatic. Both call the
' base class first. Any other name reaches only the base class and leaves these fields unchanged.
Imports System.IO.Ports


Public Class CCommConfig
    Inherits CDataWizardBase
    Private m_pCommConfig As CCommConfig

    Private m_ComPort As Integer = 1
    Private m_InterfaceType As Integer = 0
    Private m_BaudRate As Integer = -2
    Private m_Parity As Integer = 0
    Private m_StopBits As Integer = 0
    Private m_Password As Integer = 0

    ''' <summary>
    ''' These arrays list the choices callers can offer. The Integer properties below store plain
    ''' numbers, and no code here checks them against these lists.
    ''' </summary>
    Private m_ListValidBaudRate() As Integer = {4800, 9600, 19200, 38400}
    Private m_ListValidParity() As Parity = {IO.Ports.Parity.None, IO.Ports.Parity.Even}
    Private m_ListValidStopBits() As StopBits = {IO.Ports.StopBits.None, IO.Ports.StopBits.Two}


    Public Sub New()
        MyBase.New("CCommConfig")
        InitClass()

    End Sub

    ''' <summary>
    ''' The name is passed on to the base class; the parameterless constructor passes "CCommConfig".
    ''' </summary>
    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub
    Private Sub InitClass()
    End Sub

    Public Property ComPort() As Integer
        Get
            Return m_ComPort
        End Get
        Set(ByVal Value As Integer)
            m_ComPort = Value
        End Set
    End Property
    Public Property InterfaceType() As Integer
        Get
            Return m_InterfaceType
        End Get
        Set(ByVal Value As Integer)
            m_InterfaceType = Value
        End Set
    End Property

    Public Property BaudRate() As Integer
        Get
            Return m_BaudRate
        End Get
        Set(ByVal Value As Integer)
            m_BaudRate = Value
        End Set
    End Property
    Public Property Parity() As Integer
        Get
            Return m_Parity
        End Get
        Set(ByVal Value As Integer)
            m_Parity = Value
        End Set
    End Property
    Public Property StopBits() As Integer
        Get
            Return m_StopBits
        End Get
        Set(ByVal Value As Integer)
            m_StopBits = Value
        End Set
    End Property

    Public Property Password() As Integer
        Get
            Return m_Password
        End Get
        Set(ByVal Value As Integer)
            m_Password = Value
        End Set
    End Property

    Public ReadOnly Property ListValidBaudRate() As Integer()
        Get
            Return m_ListValidBaudRate
        End Get
    End Property

    Public ReadOnly Property ListValidParity() As Parity()
        Get
            Return m_ListValidParity
        End Get
    End Property

    Public ReadOnly Property ListValidStopBits() As StopBits()
        Get
            Return m_ListValidStopBits
        End Get
    End Property


    ''' <summary>
    ''' The base class fields are copied first, then the six settings. The argument must really be a
    ''' CCommConfig, because the assignment to Obj2 converts it and fails at runtime for any other
    ''' subclass of CDataWizardBase.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        Dim Obj2 As CCommConfig
        MyBase.CopyTo(obj)
        Obj2 = obj
        With Obj2
            .ComPort = ComPort
            .InterfaceType = InterfaceType
            .BaudRate = BaudRate
            .Parity = Parity
            .StopBits = StopBits
            .Password = Password
        End With
    End Sub

    ''' <summary>
    ''' For example, LoadData("Automatic") reads m_BaudRateAutomatic into m_BaudRate. A name such as
    ''' "Other" matches neither Case, so the current values stay as they are.
    ''' </summary>
    Public Overrides Sub LoadData(ByVal NomeFile As String)
        MyBase.LoadData(NomeFile)
        With My.Settings()
            Select Case NomeFile
                Case "", "Manual"
                    m_ComPort = .m_ComPort
                    m_InterfaceType = .m_InterfaceType
                    m_BaudRate = .m_BaudRate
                    m_Parity = .m_Parity
                    m_StopBits = .m_StopBits
                    ' The password is always cleared on load because SaveData never stores it, so
                    ' it lasts only until the next load.
                    m_Password = 0
                Case "Automatic"
                    m_ComPort = .m_ComPortAutomatic
                    m_InterfaceType = .m_InterfaceTypeAutomatic
                    m_BaudRate = .m_BaudRateAutomatic
                    m_Parity = .m_ParityAutomatic
                    m_StopBits = .m_StopBitsAutomatic
                    m_Password = 0
            End Select

        End With

    End Sub

    ''' <summary>
    ''' This only changes the in-memory My.Settings values. Nothing here calls My.Settings.Save, so
    ''' whether they reach disk depends on the caller or the application's shutdown behaviour.
    ''' </summary>
    Public Overrides Sub SaveData(ByVal NomeFile As String)
        MyBase.SaveData(NomeFile)
        With My.Settings()
            Select Case NomeFile
                Case "", "Manual"
                    .m_ComPort = m_ComPort
                    .m_InterfaceType = m_InterfaceType
                    .m_BaudRate = m_BaudRate
                    .m_Parity = m_Parity
                    .m_StopBits = m_StopBits
                Case "Automatic"
                    .m_ComPortAutomatic = m_ComPort
                    .m_InterfaceTypeAutomatic = m_InterfaceType
                    .m_BaudRateAutomatic = m_BaudRate
                    .m_ParityAutomatic = m_Parity
                    .m_StopBitsAutomatic = m_StopBits

            End Select

        End With
    End Sub


End Class
