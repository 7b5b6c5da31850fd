Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_ComPort() As Integer
            Get
                Return CType(Me("m_ComPort"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_ComPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_InterfaceType() As Integer
            Get
                Return CType(Me("m_InterfaceType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_InterfaceType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-2")> _
        Public Property m_BaudRate() As Integer
            Get
                Return CType(Me("m_BaudRate"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_BaudRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_Parity() As Integer
            Get
                Return CType(Me("m_Parity"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_Parity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_StopBits() As Integer
            Get
                Return CType(Me("m_StopBits"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_StopBits") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_ComPortAutomatic() As Integer
            Get
                Return CType(Me("m_ComPortAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_ComPortAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_InterfaceTypeAutomatic() As Integer
            Get
                Return CType(Me("m_InterfaceTypeAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_InterfaceTypeAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-2")> _
        Public Property m_BaudRateAutomatic() As Integer
            Get
                Return CType(Me("m_BaudRateAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_BaudRateAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_ParityAutomatic() As Integer
            Get
                Return CType(Me("m_ParityAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_ParityAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_StopBitsAutomatic() As Integer
            Get
                Return CType(Me("m_StopBitsAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_StopBitsAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_ModeConfig() As Integer
            Get
                Return CType(Me("m_ModeConfig"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_ModeConfig") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_OperationMode() As Integer
            Get
                Return CType(Me("m_OperationMode"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_OperationMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_SelNetworkAdd() As Integer
            Get
                Return CType(Me("m_SelNetworkAdd"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_SelNetworkAdd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property m_NetworkAdd() As Integer
            Get
                Return CType(Me("m_NetworkAdd"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_NetworkAdd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property m_TotalInstrGroupNetwork() As Integer
            Get
                Return CType(Me("m_TotalInstrGroupNetwork"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_TotalInstrGroupNetwork") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property m_StartNetworkAddGroup() As Integer
            Get
                Return CType(Me("m_StartNetworkAddGroup"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_StartNetworkAddGroup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_ModeConfigAutomatic() As Integer
            Get
                Return CType(Me("m_ModeConfigAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_ModeConfigAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_OperationModeAutomatic() As Integer
            Get
                Return CType(Me("m_OperationModeAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_OperationModeAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property m_SelNetworkAddAutomatic() As Integer
            Get
                Return CType(Me("m_SelNetworkAddAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_SelNetworkAddAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property m_NetworkAddAutomatic() As Integer
            Get
                Return CType(Me("m_NetworkAddAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_NetworkAddAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property m_TotalInstrGroupNetworkAutomatic() As Integer
            Get
                Return CType(Me("m_TotalInstrGroupNetworkAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_TotalInstrGroupNetworkAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property m_StartNetworkAddGroupAutomatic() As Integer
            Get
                Return CType(Me("m_StartNetworkAddGroupAutomatic"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("m_StartNetworkAddGroupAutomatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property m_PrintHeaderPage() As Boolean
            Get
                Return CType(Me("m_PrintHeaderPage"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("m_PrintHeaderPage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property m_PrintNotePiePagina() As Boolean
            Get
                Return CType(Me("m_PrintNotePiePagina"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("m_PrintNotePiePagina") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property m_PrintPageNumber() As Boolean
            Get
                Return CType(Me("m_PrintPageNumber"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("m_PrintPageNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property m_HeaderPagePath() As String
            Get
                Return CType(Me("m_HeaderPagePath"), String)
            End Get
            Set(ByVal value As String)
                Me("m_HeaderPagePath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property m_NotePiePagina1() As String
            Get
                Return CType(Me("m_NotePiePagina1"), String)
            End Get
            Set(ByVal value As String)
                Me("m_NotePiePagina1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property m_NotePiePagina2() As String
            Get
                Return CType(Me("m_NotePiePagina2"), String)
            End Get
            Set(ByVal value As String)
                Me("m_NotePiePagina2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property m_PathImportExport() As String
            Get
                Return CType(Me("m_PathImportExport"), String)
            End Get
            Set(ByVal value As String)
                Me("m_PathImportExport") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\InstrProgram.cfg;Jet OLEDB:Database Password=")> _
        Public ReadOnly Property InstrProgramConnectionString() As String
            Get
                Return CType(Me("InstrProgramConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.MelroNex.My.MySettings
            Get
                Return Global.MelroNex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
