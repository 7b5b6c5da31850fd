''' <summary>
''' Builds the list of instrument memory regions to read and decodes the returned bytes into the
''' model code, the hardware module code, the setup/cfg password and the TFx function, passing model
''' and module code on to SetHWInstrBaseInfo. Add and GetMap work in passes and share the ValidMap
''' flags of the six map fields. A call to Add with no base info queues only the model code map. A
''' later call with a base info queues the module, password and function maps compatible with that
''' model. GetMapAux derives the same values from a list of auxiliary text commands instead of raw
''' memory.
''' </summary>
Public Class CInstrInfo
	Inherits CInstrBaseInfo
	Implements IMemoryMap


	Public Const PassPourTout As Short = 3721
	Public Const CmdModelloStrumento As String = "ModelloStrumento={0}"
	Public Const CmdSlotA As String = "SlotA={0}"
	Public Const CmdSlotB As String = "SlotB={0}"
	Public Const CmdSlotC As String = "SlotC={0}"
	Public Const CmdSlotD As String = "SlotD={0}"

	Private m_NetworkAdd As Short
	Private m_SerialCommType As CInstrBaseInfo.eSerialCommType

	Private m_PasswordSetupCfg As Short
	Private m_TFxFunction As Short


	''' <summary>
	''' The map instances are kept between calls: Add sets their ValidMap flags and GetMap reads
	''' those flags together with the bytes read into each map.
	''' </summary>
	Private m_MapCalmetoCode As New CMemoryMap(11, 1, MemoryMapReadWrite.Read, CType(&HFFF, MainModuleModel), 0)
	Private m_MapModule As New CMemoryMap(&H3014, 1, MemoryMapReadWrite.Read, CType(&H3FFF, MainModuleModel), 0)					' mappa del modulo normale (trx-lsx-lse-lsy)
	Private m_MapModuleTFx As New CMemoryMap(&H100C, 1, MemoryMapReadWrite.Read, CType(&H4FFF, MainModuleModel), 0)			' mappa   del modulo       (tf2-tf1-tf2500)
	Private m_MapPasswordSetupCfg As New CMemoryMap(&HE000US, 1, MemoryMapReadWrite.Read, CType(&H3FFF, MainModuleModel), 0)					' mappa normale E000
	Private m_MapPasswordSetupCfgTFx As New CMemoryMap(&H2000, 1, MemoryMapReadWrite.Read, CType(&H4FFF, MainModuleModel), 0)					' mappa delle TF2 #CmdPasswordSetupCfg
	Private m_MapTFxFunction As New CMemoryMap(&H2004, 2, MemoryMapReadWrite.Read, CType(&H4FFF, MainModuleModel), 0)
	''' <summary>
	''' serialCommType arrives as Integer and is converted implicitly to the enumeration when passed
	''' to InitClass.
	''' </summary>
	Sub New(ByVal networkAdd As Short, ByVal serialCommType As Integer)
		MyBase.New()
		Me.InitClass(networkAdd, serialCommType)
	End Sub
	Private Sub InitClass(ByVal networkAdd As Short, ByVal serialCommType As CInstrBaseInfo.eSerialCommType)
		m_NetworkAdd = networkAdd
		m_SerialCommType = serialCommType
	End Sub


	ReadOnly Property NetworkAdd() As Short
		Get
			Return m_NetworkAdd
		End Get
	End Property
	ReadOnly Property PasswordSetupCfg() As Short
		Get
			Return m_PasswordSetupCfg
		End Get
	End Property
	ReadOnly Property TFxFunction() As Short
		Get
			Return m_TFxFunction
		End Get
	End Property
	Public Overloads Overrides Function ToString() As String
		Return MyBase.ToString()
	End Function
	Public Overloads Sub Add(ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
		' The list is cleared first, so it holds only the maps for the current pass.
		ListMemoryMap.Clear()
		' With no base info the model is not known yet, so only the model code is requested and
		' every other map is marked invalid.
		If ibi Is Nothing Then
			m_MapCalmetoCode.ValidMap = True
			ListMemoryMap.Add(m_MapCalmetoCode)
			m_MapModule.ValidMap = False
			m_MapModuleTFx.ValidMap = False
			m_MapPasswordSetupCfg.ValidMap = False
			m_MapPasswordSetupCfgTFx.ValidMap = False
			m_MapTFxFunction.ValidMap = False
		Else
			m_MapCalmetoCode.ValidMap = False
			' Because of ElseIf, at most one module map is queued, and the standard map wins when
			' both are compatible; the password pair below follows the same rule.
			If m_MapModule.VerifyCompatibility(ibi) Then
				m_MapModule.ValidMap = True
				ListMemoryMap.Add(m_MapModule)
			ElseIf m_MapModuleTFx.VerifyCompatibility(ibi) Then
				m_MapModuleTFx.ValidMap = True
				ListMemoryMap.Add(m_MapModuleTFx)
			End If

			If m_MapPasswordSetupCfg.VerifyCompatibility(ibi) Then
				m_MapPasswordSetupCfg.ValidMap = True
				ListMemoryMap.Add(m_MapPasswordSetupCfg)
			ElseIf m_MapPasswordSetupCfgTFx.VerifyCompatibility(ibi) Then
				m_MapPasswordSetupCfgTFx.ValidMap = True
				ListMemoryMap.Add(m_MapPasswordSetupCfgTFx)
			End If

			If m_MapTFxFunction.VerifyCompatibility(ibi) Then
				m_MapTFxFunction.ValidMap = True
				ListMemoryMap.Add(m_MapTFxFunction)
			End If

		End If
	End Sub

	''' <summary>
	''' Has no body, so nothing from this class's fields is written into the maps.
	''' </summary>
	Public Sub FillMap() Implements IMemoryMap.FillMap
	End Sub
	Public Sub GetMap() Implements IMemoryMap.GetMap
		If m_MapCalmetoCode.ValidMap Then
			' The first pass knows only the model code, so the hardware module code is passed as
			' 0.
			SetHWInstrBaseInfo(CWelneRelGlobal.MakeShort(m_MapCalmetoCode.MemoryMap(0), m_MapCalmetoCode.MemoryMap(1)), 0, m_SerialCommType)
			' seleziono la mappa del modello
		End If

		If m_MapPasswordSetupCfg.ValidMap Then
			m_PasswordSetupCfg = CWelneRelGlobal.MakeShort(m_MapPasswordSetupCfg.MemoryMap(0), m_MapPasswordSetupCfg.MemoryMap(1))
		End If

		' This check runs after the standard map's, so the TFx value prevails when both flags are
		' set.
		If m_MapPasswordSetupCfgTFx.ValidMap Then
			m_PasswordSetupCfg = CWelneRelGlobal.MakeShort(m_MapPasswordSetupCfgTFx.MemoryMap(0), m_MapPasswordSetupCfgTFx.MemoryMap(1))
		End If

		If m_MapTFxFunction.ValidMap Then
			' Reads the first two bytes with BitConverter in the platform's byte order, not with
			' MakeShort like the other values.
			m_TFxFunction = BitConverter.ToInt16(m_MapTFxFunction.MemoryMap, 0)
		End If

		If m_MapModule.ValidMap Or m_MapModuleTFx.ValidMap Then
			' Starts from the standard module map's bytes and replaces them below when the TFx
			' module map is the valid one.
			Dim codificaModuliHW As UShort = CWelneRelGlobal.MakeUShort(m_MapModule.MemoryMap(0), m_MapModule.MemoryMap(1))
			If m_MapModuleTFx.ValidMap Then
				codificaModuliHW = CWelneRelGlobal.MakeUShort(m_MapModuleTFx.MemoryMap(0), m_MapModuleTFx.MemoryMap(1))
			End If
			' This reuses the model code bytes still held by m_MapCalmetoCode, so the model code
			' pass must have been read before this one.
			SetHWInstrBaseInfo(CWelneRelGlobal.MakeShort(m_MapCalmetoCode.MemoryMap(0), m_MapCalmetoCode.MemoryMap(1)), codificaModuliHW, m_SerialCommType)
		End If
	End Sub
	'' <summary>
	'' Riempe la mappa di memoria tortalor classe _
	'' importando dati appena letti dallo strumento
	'' <param>
	'' ListCommand contiene la lista dei comandi aux _
	'' attualmente nello strumento
	'' </param>
	'' </summary>
	Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
		Dim mainModel As MainModuleModel
		Dim TfMaincommand As String
		Dim lsxlseMainCommand As String
		Dim lsyMainCommand As String
		Dim trxlasoMainCommand As String
		Dim cmdModStr As CModInstr

		Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) CInstrInfo")

		' Each FindCommand call takes the value of the matching "Name={0}" command from the list
		' and stores it in a new CModInstr.
		cmdModStr = New CModInstr
		' Restituisce l'informazione riguardo modello strumento
		cmdModStr.ModelloStrumento = CManageAuxCommand.FindCommand(CmdModelloStrumento, ListCommand)
		cmdModStr.SlotA = CManageAuxCommand.FindCommand(CmdSlotA, ListCommand)
		cmdModStr.SlotB = CManageAuxCommand.FindCommand(CmdSlotB, ListCommand)
		cmdModStr.SlotC = CManageAuxCommand.FindCommand(CmdSlotC, ListCommand)
		cmdModStr.SlotD = CManageAuxCommand.FindCommand(CmdSlotD, ListCommand)

		' estraggo passord setup/cfg
		TfMaincommand = CWelneRelGlobal.ResourcesString(1602)
		' Each resource string loses its last three characters, and what remains is used as a
		' prefix for Contains; a ten-character resource leaves a seven-character prefix.
		TfMaincommand = TfMaincommand.Remove(TfMaincommand.Length - 3)
		lsxlseMainCommand = CWelneRelGlobal.ResourcesString(1502)
		lsxlseMainCommand = lsxlseMainCommand.Remove(lsxlseMainCommand.Length - 3)
		trxlasoMainCommand = CWelneRelGlobal.ResourcesString(1620)
		trxlasoMainCommand = trxlasoMainCommand.Remove(trxlasoMainCommand.Length - 3)
		lsyMainCommand = CWelneRelGlobal.ResourcesString(1700)
		lsyMainCommand = lsyMainCommand.Remove(lsyMainCommand.Length - 3)
		' The first command that contains one of the prefixes sets the model and ends the loop.
		' The branches are tested in order, so an item matching two prefixes takes the earlier
		' branch.
		For Each item As String In ListCommand
			If item.Contains(TfMaincommand) Then
				mainModel = MainModuleModel.TRX
				Exit For
			ElseIf item.Contains(lsxlseMainCommand) Then
				mainModel = MainModuleModel.LSX_LSE
				Exit For
			ElseIf item.Contains(trxlasoMainCommand) Then
				mainModel = MainModuleModel.LSY
				Exit For
			ElseIf item.Contains(lsyMainCommand) Then
				If cmdModStr.InstrBaseInfo.IsTF1 Then
					mainModel = MainModuleModel.TF1
				ElseIf cmdModStr.InstrBaseInfo.IsTF2 Then
					mainModel = MainModuleModel.TF2
				End If
				' The value of command 1700 is made one lower, so a stored 3 becomes 2.
				m_TFxFunction = CShort(CManageAuxCommand.FindCommand(1700, ListCommand)) - 1
				Exit For
			End If
		Next
		' The password is read whether or not a model prefix was found.
		m_PasswordSetupCfg = CManageAuxCommand.FindCommand(1500, ListCommand)
		SetHWInstrBaseInfo(mainModel, cmdModStr.InstrBaseInfo.CodificaModuliHW, m_SerialCommType)
	End Sub
	''' <summary>
	''' Write memory map getting information from the other class _ponter
	'''	</summary>
	Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
		' Only writes a trace line; no map data is produced here.
		Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) CInstrInfo")
	End Sub
End Class
