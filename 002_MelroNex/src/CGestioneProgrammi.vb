''' <summary>
''' Keeps the configuration wizard's page forms and their data objects as pairs keyed by each data
''' object's ClassName, and coordinates the parts that depend on more than one of them. The
''' constructor fills two dictionaries in one shared sequence and snapshots the keys, which then
''' drive the load and save loops. PreStartWizard gives each dependent data object the shared
''' CModInstr instance and, where used, the shared CRangeTF12 one. PreShowNextTabs and
''' PreShowBackTabs decide from the instrument's base info and current settings whether a page is
''' skipped. Loading and printing reuse these steps, wiring references before any visibility test or
''' scale computation.
''' </summary>
Class CGestioneProgrammi
    'Gestisce tutte le parti che dipendono dad più classi
    Private m_CollFWizard As New Dictionary(Of String, FWizardBase)
    ''' <summary>
    ''' Data object for each page under the same key as its form, so a key found in one dictionary
    ''' also finds its partner in the other.
    ''' </summary>
    Private m_CollCDataWizard As New Dictionary(Of String, CDataWizardBase)
    ''' <summary>
    ''' Snapshot of the data dictionary's keys taken at the end of the constructor;
    ''' LoadDataFromDBInstr and SaveDataToDBInstr walk pages in this sequence.
    ''' </summary>
    Private m_Keys() As String = Nothing
    ''' <summary>
    ''' Data objects exposed through ListIMemoryMap; it holds every data object except the final
    ''' setup message one.
    ''' </summary>
    Private m_ListIMemoryMap As New List(Of IMemoryMap)
    '------------------------------------------------------------


    Private m_frmModInstr As New FWModInstr
    Private m_DatiModInstr As New CModInstr
    Private m_frmRangeLSXHSX As New FWRangeLSXHSX
    Private m_DatiRangeLSXHSX As New CRangeLSXHSX
    Private m_frmRangeTRX As New FWRangeTRX
    Private m_DatiRangeTRX As New CRangeTRX
    Private m_frmRangeTF12 As New FWRangeTF12
    Private m_DatiRangeTF12 As New CRangeTF12
    Private m_frmDisplay As New FWDisplay
    Private m_DatiDisplay As New CDisplay
    Private m_frmInOutScale As New FWInOutScale
    Private m_DatiInOutScale As New CInOutScale
    Private m_frmLinearize As New FWLinearize
    Private m_DatiLinearize As New CLinearize
    ''' <summary>
    ''' Second scale/linearize pair and the four alarm pages reuse the same form and data types, so
    ''' their data objects get distinct names; the literal keys used in PreStartWizard and
    ''' PreShowNextTabs ("CInOutScaleB", "CAlarm1" and so on) must match these ClassNames.
    ''' </summary>
    Private m_frmInOutScaleB As New FWInOutScale
    Private m_DatiInOutScaleB As New CInOutScale("CInOutScaleB")
    Private m_frmLinearizeB As New FWLinearize
    Private m_DatiLinearizeB As New CLinearize("CLinearizeB")
    Private m_frmCounterAB As New FWCounterAB
    Private m_DatiCounterAB As New CCounterAB
    Private m_frmAlarm1 As New FWAlarm
    Private m_DatiAlarm1 As New CAlarm("CAlarm1")
    Private m_frmAlarm2 As New FWAlarm
    Private m_DatiAlarm2 As New CAlarm("CAlarm2")
    Private m_frmAlarm3 As New FWAlarm
    Private m_DatiAlarm3 As New CAlarm("CAlarm3")
    Private m_frmAlarm4 As New FWAlarm
    Private m_DatiAlarm4 As New CAlarm("CAlarm4")
    Private m_frmAnalogOut As New FWAnalogOut
    Private m_DatiAnalogOut As New CAnalogOut
    Private m_frmFiltroDigitale As New FWFiltroDigitale
    Private m_DatiFiltroDigitale As New CFiltroDigitale
    Private m_frmSerialComm As New FWSerialComm
    Private m_DatiSerialComm As New CSerialComm
    Private m_frmFinalSetupMessage As New FWFinalSetupMessage
    ''' <summary>
    ''' The closing page has no dedicated data type, only a named base data object, so no tab rule
    ''' or reference wiring applies to it.
    ''' </summary>
    Private m_DatiFinalSetupMessage As New CDataWizardBase("CFinalSetupMessage")

    ''' <summary>
    ''' Adds forms and data in identical sequence so both dictionaries line up page by page; a key
    ''' used twice makes Add throw and stops construction.
    ''' </summary>
    Public Sub New()
        'Creo le collection ordinate da gestire
        'Tutte devono avere la stessa sequenza
        m_CollFWizard.Add(m_DatiModInstr.ClassName, m_frmModInstr)
        m_CollCDataWizard.Add(m_DatiModInstr.ClassName, m_DatiModInstr)
        m_CollFWizard.Add(m_DatiRangeLSXHSX.ClassName, m_frmRangeLSXHSX)
        m_CollCDataWizard.Add(m_DatiRangeLSXHSX.ClassName, m_DatiRangeLSXHSX)
        m_CollFWizard.Add(m_DatiRangeTRX.ClassName, m_frmRangeTRX)
        m_CollCDataWizard.Add(m_DatiRangeTRX.ClassName, m_DatiRangeTRX)
        m_CollFWizard.Add(m_DatiRangeTF12.ClassName, m_frmRangeTF12)
        m_CollCDataWizard.Add(m_DatiRangeTF12.ClassName, m_DatiRangeTF12)
        m_CollFWizard.Add(m_DatiDisplay.ClassName, m_frmDisplay)
        m_CollCDataWizard.Add(m_DatiDisplay.ClassName, m_DatiDisplay)
        m_CollFWizard.Add(m_DatiInOutScale.ClassName, m_frmInOutScale)
        m_CollCDataWizard.Add(m_DatiInOutScale.ClassName, m_DatiInOutScale)
        m_CollFWizard.Add(m_DatiLinearize.ClassName, m_frmLinearize)
        m_CollCDataWizard.Add(m_DatiLinearize.ClassName, m_DatiLinearize)
        m_CollFWizard.Add(m_DatiInOutScaleB.ClassName, m_frmInOutScaleB)
        m_CollCDataWizard.Add(m_DatiInOutScaleB.ClassName, m_DatiInOutScaleB)
        m_CollFWizard.Add(m_DatiLinearizeB.ClassName, m_frmLinearizeB)
        m_CollCDataWizard.Add(m_DatiLinearizeB.ClassName, m_DatiLinearizeB)
        m_CollFWizard.Add(m_DatiCounterAB.ClassName, m_frmCounterAB)
        m_CollCDataWizard.Add(m_DatiCounterAB.ClassName, m_DatiCounterAB)
        m_CollFWizard.Add(m_DatiAlarm1.ClassName, m_frmAlarm1)
        m_CollCDataWizard.Add(m_DatiAlarm1.ClassName, m_DatiAlarm1)
        m_CollFWizard.Add(m_DatiAlarm2.ClassName, m_frmAlarm2)
        m_CollCDataWizard.Add(m_DatiAlarm2.ClassName, m_DatiAlarm2)
        m_CollFWizard.Add(m_DatiAlarm3.ClassName, m_frmAlarm3)
        m_CollCDataWizard.Add(m_DatiAlarm3.ClassName, m_DatiAlarm3)
        m_CollFWizard.Add(m_DatiAlarm4.ClassName, m_frmAlarm4)
        m_CollCDataWizard.Add(m_DatiAlarm4.ClassName, m_DatiAlarm4)
        m_CollFWizard.Add(m_DatiAnalogOut.ClassName, m_frmAnalogOut)
        m_CollCDataWizard.Add(m_DatiAnalogOut.ClassName, m_DatiAnalogOut)
        m_CollFWizard.Add(m_DatiFiltroDigitale.ClassName, m_frmFiltroDigitale)
        m_CollCDataWizard.Add(m_DatiFiltroDigitale.ClassName, m_DatiFiltroDigitale)
        m_CollFWizard.Add(m_DatiSerialComm.ClassName, m_frmSerialComm)
        m_CollCDataWizard.Add(m_DatiSerialComm.ClassName, m_DatiSerialComm)
        ' The final message form is put into new/edit configuration mode before it is registered.
        m_frmFinalSetupMessage.Action = EnumVarie.eAction.NewEditConfig
        m_CollFWizard.Add(m_DatiFinalSetupMessage.ClassName, m_frmFinalSetupMessage)
        m_CollCDataWizard.Add(m_DatiFinalSetupMessage.ClassName, m_DatiFinalSetupMessage)
        '-------------------------------------------------------------------------
        ReDim m_Keys(m_CollCDataWizard.Count - 1)
        m_Keys = m_CollCDataWizard.Keys.ToArray

        ' Only the page data objects go here; the final setup message object is left out of this
        ' list.
        m_ListIMemoryMap.Add(m_DatiModInstr)
        m_ListIMemoryMap.Add(m_DatiRangeLSXHSX)
        m_ListIMemoryMap.Add(m_DatiRangeTRX)
        m_ListIMemoryMap.Add(m_DatiRangeTF12)
        m_ListIMemoryMap.Add(m_DatiDisplay)
        m_ListIMemoryMap.Add(m_DatiInOutScale)
        m_ListIMemoryMap.Add(m_DatiLinearize)
        m_ListIMemoryMap.Add(m_DatiInOutScaleB)
        m_ListIMemoryMap.Add(m_DatiLinearizeB)
        m_ListIMemoryMap.Add(m_DatiCounterAB)
        m_ListIMemoryMap.Add(m_DatiAlarm1)
        m_ListIMemoryMap.Add(m_DatiAlarm2)
        m_ListIMemoryMap.Add(m_DatiAlarm3)
        m_ListIMemoryMap.Add(m_DatiAlarm4)
        m_ListIMemoryMap.Add(m_DatiAnalogOut)
        m_ListIMemoryMap.Add(m_DatiFiltroDigitale)
        m_ListIMemoryMap.Add(m_DatiSerialComm)
    End Sub
    Public ReadOnly Property ModInstr() As CModInstr
        Get
            Return m_DatiModInstr
        End Get
    End Property
    Public ReadOnly Property NomeProgramma() As String
        Get
            Return m_DatiModInstr.NomeProgramma
        End Get
    End Property
    Public ReadOnly Property ListIMemoryMap() As List(Of IMemoryMap)
        Get
            Return m_ListIMemoryMap
        End Get
    End Property
    Public ReadOnly Property CollFWizard() As Dictionary(Of String, FWizardBase)
        Get
            Return m_CollFWizard
        End Get
    End Property
    Public ReadOnly Property CollCDataWizard() As Dictionary(Of String, CDataWizardBase)
        Get
            Return m_CollCDataWizard
        End Get
    End Property
    ''' <summary>
    ''' Loads every page from the stored program IDProgramma, then wires cross references and
    ''' recomputes the scale values of the range, scale and counter pages that the loaded settings
    ''' make visible.
    ''' </summary>
    Public Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)

        For i As Integer = 0 To m_Keys.GetUpperBound(0)
            m_CollCDataWizard.Item(m_Keys(i)).LoadDataFromDBInstr(IDProgramma)
        Next

        'Attenzione se l'ordine è cambiato o sono stati inseriti/tolti tab, va cambiato anche qui
        'TAB RangeLSXHSX
        Dim e As New CWizardTabsEventArgs(m_CollCDataWizard, "")
        ' Wiring must precede the visibility checks below, so each range and scale object already
        ' holds its ModInstr and RangeTF12 references before its Set methods run.
        PreStartWizard(Nothing, e)

        ' PreShowNextTabs only ever sets SkipTab to True, so the reused event args must be reset
        ' before each page's test or a skip would carry over to the next page.
        e.SkipTab = False
        e.ClassName = m_DatiRangeLSXHSX.ClassName
        PreShowNextTabs(Nothing, e)
        ' A skipped range page keeps its loaded values; only pages that apply to this instrument
        ' get their limits recomputed.
        If Not e.SkipTab Then m_DatiRangeLSXHSX.SetScaleLimit()
        'TAB RangeTRX
        e.SkipTab = False
        e.ClassName = m_DatiRangeTRX.ClassName
        PreShowNextTabs(Nothing, e)
        If Not e.SkipTab Then m_DatiRangeTRX.SetScaleLimit()
        'TAB RangeTF12
        e.SkipTab = False
        e.ClassName = m_DatiRangeTF12.ClassName
        PreShowNextTabs(Nothing, e)
        If Not e.SkipTab Then m_DatiRangeTF12.SetScaleLimit()
        'TAB InOutScale
        e.SkipTab = False
        e.ClassName = m_DatiInOutScale.ClassName
        PreShowNextTabs(Nothing, e)
        If Not e.SkipTab Then
            m_DatiInOutScale.SetElectricScale()
            m_DatiInOutScale.SetDisplayScale()
        End If
        'TAB InOutScaleB
        e.SkipTab = False
        e.ClassName = m_DatiInOutScaleB.ClassName
        PreShowNextTabs(Nothing, e)
        If Not e.SkipTab Then
            m_DatiInOutScaleB.SetElectricScale()
            m_DatiInOutScaleB.SetDisplayScale()
        End If
        'TAB CounterAB
        e.SkipTab = False
        e.ClassName = m_DatiCounterAB.ClassName
        PreShowNextTabs(Nothing, e)
        If Not e.SkipTab Then
            m_DatiCounterAB.SetDisplayScale()
        End If

    End Sub
    ''' <summary>
    ''' Saves every page in key sequence; create is passed through unchanged so each page decides
    ''' between inserting and updating the program IDProgramma.
    ''' </summary>
    Public Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)

        For i As Integer = 0 To m_Keys.GetUpperBound(0)
            m_CollCDataWizard.Item(m_Keys(i)).SaveDataToDBInstr(IDProgramma, create)
        Next
    End Sub
    ''' <summary>
    ''' Takes only the custom module coding and the TF function code from the serial read, then
    ''' wires references so later tab checks see those values. InstrInfo must not be Nothing.
    ''' </summary>
    Public Sub InitializeForSerialReadConfig(ByVal InstrInfo As CInstrInfo)
        m_DatiModInstr.CodificaModuliCustom = InstrInfo.CodificaModuliCustom
        m_DatiRangeTF12.TFxFunction = InstrInfo.TFxFunction

        Dim e As New CWizardTabsEventArgs(m_CollCDataWizard, "")
        PreStartWizard(Nothing, e)
    End Sub
    ''' <summary>
    ''' Works on e.CollCDataWizard rather than the class fields, so it wires whatever dictionary the
    ''' event carries; each literal key must exist there or Item throws KeyNotFoundException. sender
    ''' is not used.
    ''' </summary>
    Public Sub PreStartWizard(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
        Trace.WriteLine("PreStartWizard")
        ' Every dependent page is given this same CModInstr instance, so a model change made on
        ' the first page is seen by all of them.
        Dim DatiModInstr As CModInstr = CType(e.CollCDataWizard.Item("CModInstr"), CModInstr)
        CType(e.CollCDataWizard.Item("CRangeLSXHSX"), CRangeLSXHSX).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CRangeTRX"), CRangeTRX).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12).ModInstr = DatiModInstr

        CType(e.CollCDataWizard.Item("CDisplay"), CDisplay).ModInstr = DatiModInstr

        CType(e.CollCDataWizard.Item("CInOutScale"), CInOutScale).ModInstr = DatiModInstr
        ' Pages whose behaviour depends on the TF function also share the single CRangeTF12
        ' object; linearize, display, digital filter and serial pages receive only ModInstr.
        CType(e.CollCDataWizard.Item("CInOutScale"), CInOutScale).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        CType(e.CollCDataWizard.Item("CLinearize"), CLinearize).ModInstr = DatiModInstr

        CType(e.CollCDataWizard.Item("CInOutScaleB"), CInOutScale).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CInOutScaleB"), CInOutScale).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        CType(e.CollCDataWizard.Item("CLinearizeB"), CLinearize).ModInstr = DatiModInstr

        CType(e.CollCDataWizard.Item("CCounterAB"), CCounterAB).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CCounterAB"), CCounterAB).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)

        CType(e.CollCDataWizard.Item("CAlarm1"), CAlarm).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CAlarm1"), CAlarm).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        CType(e.CollCDataWizard.Item("CAlarm2"), CAlarm).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CAlarm2"), CAlarm).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        CType(e.CollCDataWizard.Item("CAlarm3"), CAlarm).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CAlarm3"), CAlarm).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        CType(e.CollCDataWizard.Item("CAlarm4"), CAlarm).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CAlarm4"), CAlarm).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)

        CType(e.CollCDataWizard.Item("CAnalogOut"), CAnalogOut).ModInstr = DatiModInstr
        CType(e.CollCDataWizard.Item("CAnalogOut"), CAnalogOut).RangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)

        CType(e.CollCDataWizard.Item("CFiltroDigitale"), CFiltroDigitale).ModInstr = DatiModInstr

        CType(e.CollCDataWizard.Item("CSerialComm"), CSerialComm).ModInstr = DatiModInstr


    End Sub
    ''' <summary>
    ''' Called before a page is shown going forward, and by this class to test page visibility. It
    ''' only ever sets e.SkipTab to True, never back to False, so the caller must clear it first.
    ''' Class names with no Case below, such as the digital filter and final message, are never
    ''' skipped.
    ''' </summary>
    Public Sub PreShowNextTabs(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
        Trace.WriteLine("PreShowNextTabs ClassName=" & e.ClassName)

        ' The first page is always shown; returning early also avoids reading InstrBaseInfo for
        ' it.
        If e.ClassName = "CModInstr" Then Exit Sub 'non deve mai essere chiamato

        Dim DatiModInstr As CModInstr = CType(e.CollCDataWizard.Item("CModInstr"), CModInstr)
        Dim DatiRangeTF12 As CRangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        Dim InstrBaseInfo As CInstrBaseInfo = DatiModInstr.InstrBaseInfo
        Select Case e.ClassName
            Case "CRangeLSXHSX"
                ' And, Or and Not here are non-short-circuit Boolean operators, so every operand
                ' is evaluated, including TFxFunction on instruments that are not TF1 or TF2.
                If Not (InstrBaseInfo.IsLSX_LSE Or InstrBaseInfo.IsHSX) Then e.SkipTab = True
            Case "CRangeTRX"
                If Not InstrBaseInfo.IsTRX Then e.SkipTab = True
            Case "CRangeTF12"
                If Not (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) Then e.SkipTab = True
            Case "CDisplay"
                If InstrBaseInfo.IsUSC Then e.SkipTab = True
            Case "CInOutScale"
                ' Only TF1/TF2 with a function code above 8 hide this page: code 9 skips it, code
                ' 8 shows it; other instruments always see it.
                If (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) And DatiRangeTF12.TFxFunction > 8 Then e.SkipTab = True
            Case "CInOutScaleB"
                ' Not binds before OrElse, so the page is skipped on any non-TF instrument. On TF1
                ' or TF2, code 7 skips (6 to 10), code 0 skips unless the instrument is UDM60, and
                ' code 3 shows the page.
                If Not (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) OrElse ((DatiRangeTF12.TFxFunction >= 6 And DatiRangeTF12.TFxFunction <= 10) _
                        Or (DatiRangeTF12.TFxFunction = 0 And Not InstrBaseInfo.IsUDM60)) Then e.SkipTab = True
            Case "CCounterAB"
                ' Shown only when the instrument is UDM60 and the function code is 7 or more; for
                ' example UDM60 with code 5 skips it.
                If Not (InstrBaseInfo.IsUDM60 And DatiRangeTF12.TFxFunction >= 7) Then e.SkipTab = True
            Case "CLinearize"
                Dim DatiInOutScale As CInOutScale = CType(e.CollCDataWizard.Item("CInOutScale"), CInOutScale)
                ' Skipped when the instrument is TRX or the first scale page has Linearizzazione
                ' 0, or on TF1/TF2 with a code above 9. Example: non-TRX, Linearizzazione 2, TF1
                ' with code 10 skips; with code 9 it is shown.
                If Not (Not InstrBaseInfo.IsTRX AndAlso DatiInOutScale.Linearizzazione <> 0) Or ((InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) And DatiRangeTF12.TFxFunction > 9) Then e.SkipTab = True
            Case "CLinearizeB"
                Dim DatiInOutScale As CInOutScale = CType(e.CollCDataWizard.Item("CInOutScaleB"), CInOutScale)
                ' Depends on the second scale page's setting, and only on exact value 1, together
                ' with UDM60 and function code 0.
                If Not (InstrBaseInfo.IsUDM60 And DatiRangeTF12.TFxFunction = 0 And DatiInOutScale.Linearizzazione = 1) Then e.SkipTab = True
            Case "CAlarm1"
                ' Alarm pages open by relay presence: page 1 with R1, R2 or R4_R5, page 2 with R2
                ' or R4_R5, pages 3 and 4 only with R4_R5.
                If Not (InstrBaseInfo.IsPresentR1 Or InstrBaseInfo.IsPresentR2 Or InstrBaseInfo.IsPresentR4_R5) Then e.SkipTab = True
            Case "CAlarm2"
                If Not (InstrBaseInfo.IsPresentR2 Or InstrBaseInfo.IsPresentR4_R5) Then e.SkipTab = True
            Case "CAlarm3"
                If Not InstrBaseInfo.IsPresentR4_R5 Then e.SkipTab = True
            Case "CAlarm4"
                If Not InstrBaseInfo.IsPresentR4_R5 Then e.SkipTab = True
            Case "CAnalogOut"
                If Not (InstrBaseInfo.IsPresentAV Or InstrBaseInfo.IsPresentAI) Then e.SkipTab = True
            Case "CSerialComm"
                If Not (InstrBaseInfo.IsPresentRS485 Or InstrBaseInfo.IsPresentRS232) Then e.SkipTab = True

        End Select
    End Sub
    ''' <summary>
    ''' Applies the same rules as PreShowNextTabs when moving backwards, and any change to one must
    ''' be repeated in the other. There is no early exit for CModInstr, but no Case matches it, so
    ''' it is never skipped here either.
    ''' </summary>
    Public Sub PreShowBackTabs(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
        Trace.WriteLine("PreShowBackTabs ClassName=" & e.ClassName)
        Dim DatiModInstr As CModInstr = CType(e.CollCDataWizard.Item("CModInstr"), CModInstr)
        Dim DatiRangeTF12 As CRangeTF12 = CType(e.CollCDataWizard.Item("CRangeTF12"), CRangeTF12)
        Dim InstrBaseInfo As CInstrBaseInfo = DatiModInstr.InstrBaseInfo
        Select Case e.ClassName
            Case "CRangeLSXHSX"
                If Not (InstrBaseInfo.IsLSX_LSE Or InstrBaseInfo.IsHSX) Then e.SkipTab = True
            Case "CRangeTRX"
                If Not InstrBaseInfo.IsTRX Then e.SkipTab = True
            Case "CRangeTF12"
                If Not (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) Then e.SkipTab = True
            Case "CDisplay"
                If InstrBaseInfo.IsUSC Then e.SkipTab = True
            Case "CInOutScale"
                If (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) And DatiRangeTF12.TFxFunction > 8 Then e.SkipTab = True
            Case "CInOutScaleB"
                If Not (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) OrElse ((DatiRangeTF12.TFxFunction >= 6 And DatiRangeTF12.TFxFunction <= 10) _
                        Or (DatiRangeTF12.TFxFunction = 0 And Not InstrBaseInfo.IsUDM60)) Then e.SkipTab = True
            Case "CCounterAB"
                If Not (InstrBaseInfo.IsUDM60 And DatiRangeTF12.TFxFunction >= 7) Then e.SkipTab = True
            Case "CLinearize"
                Dim DatiInOutScale As CInOutScale = CType(e.CollCDataWizard.Item("CInOutScale"), CInOutScale)
                If Not (Not InstrBaseInfo.IsTRX AndAlso DatiInOutScale.Linearizzazione <> 0) Or ((InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) And DatiRangeTF12.TFxFunction > 9) Then e.SkipTab = True
            Case "CLinearizeB"
                Dim DatiInOutScale As CInOutScale = CType(e.CollCDataWizard.Item("CInOutScaleB"), CInOutScale)
                If Not (InstrBaseInfo.IsUDM60 And DatiRangeTF12.TFxFunction = 0 And DatiInOutScale.Linearizzazione = 1) Then e.SkipTab = True
            Case "CAlarm1"
                If Not (InstrBaseInfo.IsPresentR1 Or InstrBaseInfo.IsPresentR2 Or InstrBaseInfo.IsPresentR4_R5) Then e.SkipTab = True
            Case "CAlarm2"
                If Not (InstrBaseInfo.IsPresentR2 Or InstrBaseInfo.IsPresentR4_R5) Then e.SkipTab = True
            Case "CAlarm3"
                If Not InstrBaseInfo.IsPresentR4_R5 Then e.SkipTab = True
            Case "CAlarm4"
                If Not InstrBaseInfo.IsPresentR4_R5 Then e.SkipTab = True
            Case "CAnalogOut"
                If Not (InstrBaseInfo.IsPresentAV Or InstrBaseInfo.IsPresentAI) Then e.SkipTab = True
            Case "CSerialComm"
                If Not (InstrBaseInfo.IsPresentRS485 Or InstrBaseInfo.IsPresentRS232) Then e.SkipTab = True
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the program IDProgramma, collects one print table per visible page and prints them
    ''' with the header and footer options read from COption.
    ''' </summary>
    Public Sub PrintProgramma(ByVal IDProgramma As Integer)
        Dim PrintTable As New CPrintTable

        Dim COptions As New COption
        COptions.LoadData("")

        PrintTable.EnableHeader = COptions.PrintHeaderPage
        PrintTable.PathImageHeader = COptions.HeaderPagePath
        PrintTable.EnablePageNumber = COptions.PrintPageNumber
        PrintTable.EnableFootNote = COptions.PrintNotePiePagina
        PrintTable.TestoFootNotePrimaRiga = COptions.NotePiePagina1
        PrintTable.TestoFootNoteSecondaRiga = COptions.NotePiePagina2

        Dim headerDocumentStyle As New CCellStyle
        Dim titleTableStyle As New List(Of CCellStyle)
        Dim tableBodyStyle As New List(Of List(Of CCellStyle))
        Dim singleRowTableBodyStyle As New List(Of CCellStyle)
        Dim bodyTableStyle As New List(Of List(Of String))
        Dim fPrintPrototype As New FPrintPrototype
        fPrintPrototype.CreateHeaderDoc(headerDocumentStyle, titleTableStyle)
        fPrintPrototype.CreateTableStyle(singleRowTableBodyStyle)

        ' Loading also rewires references and recomputes scales, so the printed values and the
        ' visibility tests below match a freshly loaded program.
        LoadDataFromDBInstr(IDProgramma)

        Dim e As New CWizardTabsEventArgs(m_CollCDataWizard, "")
        ' Every dictionary entry is visited; CModInstr returns early from PreShowNextTabs and the
        ' final message has no rule, so both are printed whenever they return a non-empty table.
        For Each kvp As KeyValuePair(Of String, CDataWizardBase) In e.CollCDataWizard
            'Verifico se il tab deve essere stampato
            e.SkipTab = False
            e.ClassName = kvp.Value.ClassName
            ' Reuses the wizard's forward rules so that pages hidden for this instrument are left
            ' out of the printout.
            PreShowNextTabs(Nothing, e)
            If Not e.SkipTab Then
                Dim Table As List(Of String) = kvp.Value.GetTableToPrint
                ' Pages returning Nothing or an empty list add nothing, keeping bodyTableStyle and
                ' tableBodyStyle the same length and aligned.
                If Table IsNot Nothing AndAlso Table.Count > 0 Then
                    EliminaDuePunti(Table)
                    EliminaPuntiSospensione(Table)
                    bodyTableStyle.Add(Table)
                    ' The same style list instance is added for every table, so changing it would
                    ' affect all printed tables.
                    tableBodyStyle.Add(singleRowTableBodyStyle)
                End If
            End If
        Next
        PrintTable.CreateDocument(headerDocumentStyle, titleTableStyle, tableBodyStyle, bodyTableStyle) 'create document without printing

        ' With a debugger attached the document is only previewed, never sent to the printer.
        If Debugger.IsAttached Then
            PrintTable.PreviewDocument()
        Else
            PrintTable.PrintDocument()
        End If

    End Sub
    ''' <summary>
    ''' Cleans labels for print in place: "(V:)" becomes "(V)", and a single trailing colon is
    ''' removed, so "Range:" becomes "Range" while "A: B" is left as is.
    ''' </summary>
    Private Sub EliminaDuePunti(ByVal Table As List(Of String))
        For i As Integer = 0 To Table.Count - 1
            If Debugger.IsAttached AndAlso Table(i).IndexOf(":") <> -1 Then Trace.WriteLine(Table(i))
            Table(i) = Table(i).Replace(":)", ")")
            ' IndexOf finds the first colon, so this holds only when the sole colon is the last
            ' character; on an empty string both sides are -1 and the Replace changes nothing. A
            ' Nothing entry would throw here.
            If Table(i).IndexOf(":") = Table(i).Length - 1 Then Table(i) = Table(i).Replace(":", "")
        Next
    End Sub
    ''' <summary>
    ''' Removes a trailing ellipsis from each entry in place, so "Tipo..." becomes "Tipo".
    ''' </summary>
    Private Sub EliminaPuntiSospensione(ByVal Table As List(Of String))
        For i As Integer = 0 To Table.Count - 1
            If Debugger.IsAttached AndAlso Table(i).IndexOf("...") <> -1 Then Trace.WriteLine(Table(i))
            ' Matches only when the first "..." ends the string: "A...B..." is unchanged because
            ' its first occurrence is at index 1, not 5. Strings shorter than three characters
            ' compare -1 with a value below zero; at length 2 they match, but Replace finds
            ' nothing to remove.
            If Table(i).IndexOf("...") = Table(i).Length - 3 Then Table(i) = Table(i).Replace("...", "")
        Next
    End Sub
End Class
