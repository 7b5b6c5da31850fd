Imports System.Drawing


''' <summary>
''' Wraps the RadioButtons already placed in a GroupBox. Value is the position of the checked button
''' in m_RadioButtons, or -1 for none. SelectedItem is the ItemID stored at that position.
''' EnabledMask holds one bit per position.
''' </summary>
Public Class CTortalorRadioButtonsGroup
    ''' <summary>Positions of the network page's operation mode buttons: one device or a group.</summary>
    Public Enum eOperationMode
        ChangeDevice = 0
        ChangeDeviceSelGroup = 1
    End Enum
    ''' <summary>Positions of the network page's address buttons: search the address or use the one typed.</summary>
    Public Enum eSelNetworkAdd
        CurrentDevice = 0
        NewDevice = 1
    End Enum

#Region "member "

    'L'oggetto GroupBox che contiene il gruppo di RadioButtons
    Private m_GroupBox As GroupBox
    'Il valore corrispondente all'array del RadioButton selezionato
    Private m_Value As Integer = -1
    'Maschera per indicare quali RadioButtons sono abiliarti.
    'All'inizio sono tutti disabilitati
    Private m_EnabledMask As Integer = -1
    'Array di RadioButtons
    Private m_RadioButtons() As RadioButton
    'Array di items (valore e testo da visualizzare)
    Private m_Item() As CListControlItem
    'Totale oggetti RadioButtn
    Private m_TotalRadioButton As Integer
    'variabile x stoppare raise Event
    Private m_StopRaiseEvent As Boolean = False
    ' imposto se usare o meno il controllo tortalor corrente uguaglianza 
    ' prima di effettuare la modifica e scatenare gli eventi
    Private m_NoChangedNoEvent As Boolean = True
    'GESTIONE EVENTI

    'Evento che indica che ItemIndex nell'elenco è cambiato
    Public Event ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer)
    'Evento che indica che l'Item ID nell'elenco è cambiato
    Public Event ChangedItem(ByVal oldItem As Integer, ByVal newItem As Integer)

    'Evento per chiede al programma se si può disabilitare il pulsante 
    'di cambio automatico per lasciare SelectedItem.
    Public Event ConfirmAutomaticChangeValue(ByVal oldValue As Integer, ByVal newValue As Integer, _
                                             ByRef Confirm As [Boolean])
    'Evento per chiede al programma se si può disabilitare il pulsante 
    'di cambio automatico per lasciare SelectedItem.
    Public Event ConfirmAutomaticChangeItem(ByVal oldItem As Integer, ByVal newItem As Integer, _
                                            ByRef Confirm As [Boolean])

    'Font del text del radio pulsante
    Private m_BaseFont As Font
    'Font italic per le opzioni disabilitate, creato una sola volta
    Private m_DisabledFont As Font
    ' Flag che indica se usare o meno x le opzioni disabilitate un font italic
    Private m_EnableFontForDisabledOption As Boolean = False

#End Region

#Region " initialization "
    Public Sub New(ByVal groupBox As GroupBox)
        Call InitControlByTag(groupBox, -1)
    End Sub
    Public Sub New(ByVal groupBox As GroupBox, _
        ByVal initialItem As Integer)
        Call InitControlByTag(groupBox, initialItem)
    End Sub
    Public Sub New(ByVal groupBox As GroupBox, _
        ByVal baseResStart As String)
        ' In VB a Nothing string compares equal to "", so Nothing is rejected here as well as the
        ' empty string.
        If baseResStart = "" Then
            Throw New ArgumentException("Il parametro 'baseResStart' non può essere vuoto.")
        End If
        Call InitControl(groupBox, -1, baseResStart)
    End Sub
    Public Sub New(ByVal groupBox As GroupBox, _
        ByVal initialItem As Integer, _
        ByVal baseResStart As String)
        If baseResStart = "" Then
            Throw New ArgumentException("Il parametro 'baseResStart' non può essere vuoto.")
        End If
        Call InitControl(groupBox, initialItem, baseResStart)
    End Sub

    'INIT 
    Private Sub InitControlByTag(ByVal groupBox As GroupBox, _
        ByVal initialItem As Integer)

        Dim i As Integer
        Dim c, c1 As Control

        m_GroupBox = groupBox

        'Conto i radiobutton
        m_TotalRadioButton = 0
        For Each c In m_GroupBox.Controls
            If TypeOf c Is RadioButton Then
                m_TotalRadioButton += 1
            End If
        Next
        ' An empty group must be rejected here, because the arrays below are sized from this count
        ' and position 0 supplies the base font.
        If m_TotalRadioButton = 0 Then
            Throw New ApplicationException("Non ci sono oggetti RadioButtons nel GroupBox")
        End If

        'redim array dei radioButtons
        ReDim m_RadioButtons(m_TotalRadioButton - 1)

        'ridim array dei dati
        ReDim m_Item(m_TotalRadioButton - 1)

        i = 0
        ' Buttons are taken in GroupBox.Controls order, so positions follow the container's
        ' control order, not the screen layout. Each Tag is the resource key for that button's
        ' item and caption.
        For Each c1 In m_GroupBox.Controls
            If TypeOf c1 Is RadioButton Then
                'Metto gli oggetti RadioButtons nell'array
                m_RadioButtons(i) = CType(c1, RadioButton)
                'Prendo i dati dalla tabella delle risorse
                m_Item(i) = ResourcesToControlItem(CStr(m_RadioButtons(i).Tag))
                'imposto la risorsa nella caption del radioottions
                m_RadioButtons(i).Text = m_Item(i).ItemText
                i += 1
            End If
        Next

        'Salvo il carattere di base del ratio button
        m_BaseFont = CType(m_RadioButtons(0).Font.Clone, Font)

        'Imposto la funzione di answer event per quando il radio buyyin viene premuto
        Dim r As RadioButton
        ' Handlers are attached before the initial selection, so checking the button sets m_Value
        ' through EventCheckedChanged. Events are blocked around it, so no listener hears the
        ' initial state.
        For Each r In m_RadioButtons
            AddHandler r.CheckedChanged, AddressOf EventCheckedChanged
        Next

        'blocco gli eventi
        m_StopRaiseEvent = True
        'Seleziono l'item iniziale
        SelectedItem = initialItem
        'riabilito gli eventi
        m_StopRaiseEvent = False
    End Sub
    Private Sub InitControl(ByVal groupBox As GroupBox, _
        ByVal initialItem As Integer, _
        ByVal baseResStart As String)

        Dim i As Integer
        Dim c, c1 As Control

        m_GroupBox = groupBox

        'Conto i radiobutton
        m_TotalRadioButton = 0
        For Each c In m_GroupBox.Controls
            If TypeOf c Is RadioButton Then
                m_TotalRadioButton += 1
            End If
        Next
        If m_TotalRadioButton = 0 Then
            Throw New ApplicationException("Non ci sono oggetti RadioButtons nel GroupBox")
        End If

        'redim array dei radioButtons
        ReDim m_RadioButtons(m_TotalRadioButton - 1)

        'ridim e imposto array dei dati
        m_Item = ResourcesToControlItem(baseResStart, 0, m_TotalRadioButton - 1)

        ' The resource list must yield at least one item per button, because positions 0 to
        ' count-1 are read in control order.
        i = 0
        For Each c1 In m_GroupBox.Controls
            If TypeOf c1 Is RadioButton Then
                'Metto gli oggetti RadioButtons nell'array
                m_RadioButtons(i) = CType(c1, RadioButton)

                'imposto la risorsa nella caption del radioottions
                m_RadioButtons(i).Text = m_Item(i).ItemText
                i += 1
            End If
        Next

        'Salvo il carattere di base del ratio button
        m_BaseFont = CType(m_RadioButtons(0).Font.Clone, Font)

        'Imposto la funzione di answer event per quando il radio buyyin viene premuto
        Dim r As RadioButton
        For Each r In m_RadioButtons
            AddHandler r.CheckedChanged, AddressOf EventCheckedChanged
        Next

        'blocco gli eventi
        m_StopRaiseEvent = True
        'Seleziono l'item iniziale
        SelectedItem = initialItem
        'riabilito gli eventi
        m_StopRaiseEvent = False
    End Sub

#End Region

#Region "Property"

    'VALUE
    'Rappresenta l'array del radio button selezionato
    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal Value As Integer)
            UpdateValue(Value)
        End Set
    End Property

    'SELECTED ITEM
    Public Property SelectedItem() As Integer
        Get
            'Trovo l'indice dell'item
            If m_Value = -1 Then Return -1
            Return m_Item(m_Value).ItemID
        End Get
        Set(ByVal ItemID As Integer)
            'trovo l'indice corrispondente all'ID
            Dim index As Integer

            ' The probe carries only ItemID with empty text, so it matches only if
            ' CListControlItem equality ignores the text. An unknown ID gives -1, which clears the
            ' selection instead of throwing.
            index = Array.IndexOf(m_Item, _
                New CListControlItem("", ItemID))
            'imposto il valore relativo all'index
            Value = index
        End Set
    End Property

    'ENABLED
    'Set Enabled di tutto il groupboxcontainer
    Public Property Enabled() As Boolean
        Get
            Return m_GroupBox.Enabled
        End Get
        Set(ByVal Value As Boolean)
            m_GroupBox.Enabled = Value
        End Set
    End Property

    'ENABLED MASK
    'indica quali opzioni sono disponibili
    Public Property EnabledMask() As Integer
        Get
            ' The initial -1 has every bit set. UpdateMask is not run at construction, so buttons
            ' keep their designer Enabled state and font until the mask first changes.
            Return m_EnabledMask
        End Get
        Set(ByVal Value As Integer)
            ' An unchanged mask is skipped, so toggling EnableFontForDisabledOption alone changes
            ' no font until a different mask is set.
            If m_EnabledMask <> Value Then
                ' UpdateMask runs before the field is stored, so Confirm handlers raised from it
                ' still read the old EnabledMask.
                Call UpdateMask(Value)
                m_EnabledMask = Value
            End If
        End Set
    End Property

    'NO CHANGED NO EVENT
    'Property che definisce se impostare o meno come standard la verifica tortalor modifica
    'del valore corrente con la nuova impostazione e, solo in caso di variazione, lo scatenamento degli eventi
    Public Property NoChangedNoEvent() As Boolean
        Get
            Return m_NoChangedNoEvent
        End Get
        Set(ByVal Value As Boolean)
            m_NoChangedNoEvent = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only inside UpdateMask. When False, fonts are left as they are, including italics
    ''' applied earlier.
    ''' </summary>
    Public Property EnableFontForDisabledOption() As Boolean
        Get
            Return m_EnableFontForDisabledOption
        End Get
        Set(ByVal Value As Boolean)
            m_EnableFontForDisabledOption = Value
        End Set
    End Property


#End Region

#Region " public methods "

    'Abilita pulsante
    Public Sub EnableOption(ByVal optionIndex As Integer, ByVal bEnable As Boolean)

        Dim iMask As Integer

        ' optionIndex is a position in the group, not an ItemID. The mask is an Integer, so only
        ' positions 0 to 31 can be represented.
        iMask = Me.EnabledMask
        If bEnable Then
            iMask = BitSet(iMask, optionIndex)
        Else
            iMask = BitClear(iMask, optionIndex)
        End If
        Me.EnabledMask = iMask
    End Sub
    'Abilita pulsante di ItemID
    Public Sub EnableItem(ByVal itemID As Integer, _
        ByVal bEnable As Boolean)

        Dim optionIndex As Integer

        optionIndex = System.Array.IndexOf(m_Item, _
            New CListControlItem("", itemID))

        ' Unlike the SelectedItem setter, an unknown ID is an error here.
        If optionIndex = -1 Then
            Throw New ArgumentException("L'itemID indicato non è presente.")
        End If

        Call EnableOption(optionIndex, bEnable)
    End Sub

#End Region

#Region "Private Methods"
    Private Sub UpdateValue(ByVal newValue As Integer)

        Dim oldValue As Integer
        Dim bConferm As Boolean
        Dim i As Integer

        'Esco se il valore attuale è uguale e se attivato manualmente è attivo il NoChangedNoEvent
        If m_NoChangedNoEvent And newValue = m_Value Then Exit Sub

        If newValue < -1 Or newValue >= m_RadioButtons.Count Then
            Throw New Exception("Value non valido per CTortalorRadioButtonsGroup")
        End If

        If newValue = -1 Then
            If m_Value = -1 Then Exit Sub
            oldValue = m_Value

            ' Unchecking does raise CheckedChanged, but EventCheckedChanged ignores unchecked
            ' buttons, so m_Value and the events are handled here. m_Value must be a valid
            ' position at this point.
            m_RadioButtons(m_Value).Checked = False
            m_Value = newValue

            If m_StopRaiseEvent Then Exit Sub
            RaiseEvent ChangedValue(oldValue, m_Value)
            RaiseEvent ChangedItem(m_Item(oldValue).ItemID, -1)
            Exit Sub
        End If

        'Se l'opzione è libera la imposto
        If BitTest(m_EnabledMask, newValue) Then

            ' m_Value is not set here. Checking the button fires CheckedChanged, and
            ' EventCheckedChanged records the position and raises the events. Checking a button
            ' that is already checked fires nothing, so no events follow.
            m_RadioButtons(newValue).Checked = True

        Else 'opzione non disponibile 

            'se il pulsante corrente è -1 (in altri non mi interessa)
            If m_Value = -1 Then
                'reimposto le abilitazioni dei pulsanti
                bConferm = True
                ' A request for a disabled option is ignored when something is already selected.
                ' With nothing selected, the first enabled position whose confirmation stays True
                ' is checked instead. With events blocked, the first enabled position is taken
                ' without asking.
                For i = 0 To m_TotalRadioButton - 1
                    'se il radio button è disponibile
                    If BitTest(m_EnabledMask, i) Then
                        'preimposto la conferma
                        bConferm = True

                        If Not m_StopRaiseEvent Then
                            'Chiedo conferma per i cambiamenti
                            RaiseEvent ConfirmAutomaticChangeItem(-1, m_Item(i).ItemID, bConferm)
                            ' Both events share the ByRef flag, so the value handler sees the item
                            ' handler's answer and can overturn it.
                            RaiseEvent ConfirmAutomaticChangeValue(m_Value, i, bConferm)

                        End If
                        'Se posso mantenere l'abilitazione dell'item
                        If bConferm Then
                            'imposto l'item come selezionato 
                            m_RadioButtons(i).Checked = True
                            Exit For
                        End If
                    End If
                Next

            End If


        End If

    End Sub

    ''' <summary>
    ''' The italic Font is built once from the base font cloned at init and reused on every mask change.
    ''' </summary>
    Private Sub UpdateMask(ByVal newMask As Integer)
        Dim disabilitoFont As Font
        Dim bConferm As Boolean
        Dim i, j As Integer

        'Imposto lo stile italico al caratter base
        If m_DisabledFont Is Nothing Then m_DisabledFont = New Font(m_BaseFont, FontStyle.Italic)
        disabilitoFont = m_DisabledFont

        'abilito o disabilito gli controlli del radio button
        For i = 0 To m_TotalRadioButton - 1
            'gestisco la selezione del radio button
            m_RadioButtons(i).Enabled = BitTest(newMask, i)

            'gestisco il font dei radios button disabilitiati
            If m_EnableFontForDisabledOption Then
                If m_RadioButtons(i).Enabled Then
                    'se è abilitato imposto il carattere di base
                    m_RadioButtons(i).Font = m_BaseFont
                Else
                    'se è disabilitato imposto il carattere disabilitato
                    m_RadioButtons(i).Font = disabilitoFont
                End If
            End If
        Next


        'se il pulsante corrente deve essere disabilitato 
        '(in altri casi non mi interessa)
        If m_Value < 0 Then Exit Sub


        ' If the selected button has just been disabled, selection moves to the first enabled
        ' position a listener confirms. If every one is refused, the disabled button stays
        ' checked.
        If Not BitTest(newMask, m_Value) Then
            'reimposto le abilitazioni dei pulsanti
            bConferm = True
            For j = 0 To m_TotalRadioButton - 1
                'se il radio button è disponibile
                If BitTest(newMask, j) Then
                    'preimposto la conferma
                    bConferm = True
                    If Not m_StopRaiseEvent Then
                        'Chiedo conferma per i cambiamenti
                        RaiseEvent ConfirmAutomaticChangeItem(m_Item(m_Value).ItemID, m_Item(j).ItemID, bConferm)
                        RaiseEvent ConfirmAutomaticChangeValue(m_Value, j, bConferm)
                    End If

                    'se posso cambiare lo eseguo
                    If bConferm Then
                        'disabilito le opzioni
                        m_RadioButtons(j).Checked = True
                        Exit For
                    End If
                End If
            Next 'passo successivo
        End If
    End Sub

    ''' <summary>
    ''' While True, selection and m_Value still change, but ChangedValue and ChangedItem are not
    ''' raised. Automatic moves take the first enabled option without asking.
    ''' </summary>
    Public Property StopRaiseEvent() As Boolean
        Get
            Return m_StopRaiseEvent
        End Get
        Set(ByVal Value As Boolean)
            m_StopRaiseEvent = Value
        End Set
    End Property

    'Metodo di gestione dell'evento di RadioClick
    Private Sub EventCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the newly checked button acts, and the button being unchecked in the same switch is
        ' ignored. Each change therefore raises ChangedValue, then ChangedItem, once.
        Dim newValue As RadioButton
        'estraggo il parametro
        newValue = CType(sender, RadioButton)
        'se è il nuovo controllo selezionato
        If newValue.Checked Then
            Dim oldValue As Integer
            'salvo il vecchio valore
            oldValue = m_Value
            'imposto il nuovo valore 
            m_Value = Array.IndexOf(m_RadioButtons, newValue)
            ' m_Value is updated before this check, so Value stays correct while events are
            ' blocked.
            If m_StopRaiseEvent Then Exit Sub
            'RaiseEvent
            RaiseEvent ChangedValue(oldValue, m_Value)
            'gestisco gli eventi in base alla forma del cambiamento
            If oldValue = -1 Then
                RaiseEvent ChangedItem(-1, m_Item(m_Value).ItemID)
            Else
                RaiseEvent ChangedItem(m_Item(oldValue).ItemID, m_Item(m_Value).ItemID)
            End If
        End If
    End Sub
#End Region
End Class
