' Keeps an integer bit value in step with the CheckBox controls inside a GroupBox. Each
' constructor builds one CListControlItem per box, from each box's Tag or from a numbered resource
' range, sets the box caption, hooks CheckedChanged and applies the initial value with events held
' back. Writing Value maps each item's ItemID bit onto its box, while a click changes only that
' item's bit; both paths raise ChangedValue unless StopRaiseEvent is set. EnabledMask enables
' boxes by their position and keeps some enabled box checked.
Imports System.Windows.Forms

''' <summary>
''' Implementa funzionalita' di gestione di insiemi di controls CheckBox
''' </summary>
''' <remarks></remarks>
Public Class CTortalorCheckBoxGroup
    Private m_GroupBox As GroupBox
    ''' <summary>
    ''' Starts at -1 so the first assignment made by a constructor differs from it and passes the
    ''' no-change test in UpdateValue, even when the initial value is 0.
    ''' </summary>
    Private m_Value As Integer = -1
    ''' <summary>
    ''' -1 has every bit on, so all boxes count as enabled until a mask is set.
    ''' </summary>
    Private m_EnabledMask As Integer = -1

    Private m_CheckButtons() As CheckBox
    Private m_Item() As CListControlItem
    Private m_TotalCheckButton As Integer
    Private m_StopRaiseEvent As Boolean = False
    ''' <summary>
    ''' True while UpdateValue sets Checked itself, so EventCheckedChanged ignores the
    ''' CheckedChanged events this causes.
    ''' </summary>
    Private m_UpdateValueByProperty As Boolean = False
    ''' <summary>
    ''' When True, writing the current Value again does nothing; when False it repeats the box
    ''' update and raises ChangedValue with equal old and new values.
    ''' </summary>
    Private m_NoChangedNoEvent As Boolean = True


    Public Event ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer)

    Public Sub New(ByVal groupBox As GroupBox)
        m_Value = -1   '   Cosi' all'inizio avvio una modifica (anche se il valore iniziale e' zero)
        Me.InitControlByTag(groupBox, 0)
    End Sub

    Public Sub New(ByVal groupBox As GroupBox, ByVal initialItem As Integer)
        Me.InitControlByTag(groupBox, initialItem)
    End Sub

    Public Sub New(ByVal groupBox As GroupBox, ByVal baseResStart As String)
        If baseResStart = "" Then
            Throw New ArgumentException("Il parametro 'baseResStart' non può essere vuoto.")
        End If
        m_Value = -1   '   Cosi' all'inizio avvio una modifica (anche se il valore iniziale e' zero)
        Me.InitControl(groupBox, 0, baseResStart)
    End Sub

    Public Sub New(ByVal groupBox As GroupBox, ByVal initialItem As Integer, ByVal baseResStart As String)
        If baseResStart = "" Then
            Throw New ArgumentException("Il parametro 'baseResStart' non può essere vuoto.")
        End If
        Me.InitControl(groupBox, initialItem, baseResStart)
    End Sub

    Private Sub InitControlByTag(ByVal groupBox As GroupBox, ByVal initialItem As Integer)
        m_GroupBox = groupBox
        m_TotalCheckButton = 0
        Dim ctrl As Control
        ' The group is walked twice, first to size the arrays and then to fill them, both in
        ' Controls order, so index i is the same box in every later loop.
        For Each ctrl In m_GroupBox.Controls
            If TypeOf (ctrl) Is CheckBox Then
                m_TotalCheckButton = m_TotalCheckButton + 1
            End If
        Next
        If m_TotalCheckButton = 0 Then Throw New ApplicationException("Non ci sono oggetti CheckBox nel GroupBox")
        ReDim m_CheckButtons(0 To m_TotalCheckButton - 1)
        ReDim m_Item(0 To m_TotalCheckButton - 1)
        Dim index As Integer = 0
        For Each ctrl In m_GroupBox.Controls
            If TypeOf (ctrl) Is CheckBox Then
                m_CheckButtons(index) = CType(ctrl, CheckBox)
                ' Each box's Tag must hold a resource name; the item built from it gives both the
                ' caption and the ItemID bit the box stands for.
                m_Item(index) = CWelneRelGlobal.ResourcesToControlItem(CType(m_CheckButtons(index).Tag, String))
                m_CheckButtons(index).Text = m_Item(index).ItemText
                index = index + 1
            End If
        Next
        Dim cb As CheckBox
        For Each cb In m_CheckButtons
            AddHandler cb.CheckedChanged, AddressOf EventCheckedChanged
        Next
        m_StopRaiseEvent = True
        Me.Value = initialItem
        m_StopRaiseEvent = False
    End Sub

    Private Sub InitControl(ByVal groupBox As GroupBox, ByVal initialValue As Integer, ByVal baseResStart As String)
        m_GroupBox = groupBox
        m_TotalCheckButton = 0
        Dim ctrl As Control
        For Each ctrl In m_GroupBox.Controls
            If TypeOf (ctrl) Is CheckBox Then
                m_TotalCheckButton = m_TotalCheckButton + 1
            End If
        Next
        If m_TotalCheckButton = 0 Then Throw New ApplicationException("Non ci sono oggetti CheckBox nel GroupBox")
        ReDim m_CheckButtons(0 To m_TotalCheckButton - 1)
        Dim index As Integer = 0
        ' Items come from resources numbered 0 to count-1 under baseResStart and are paired with
        ' boxes in Controls order.
        m_Item = CWelneRelGlobal.ResourcesToControlItem(baseResStart, 0, m_TotalCheckButton - 1)
        For Each ctrl In m_GroupBox.Controls
            If TypeOf (ctrl) Is CheckBox Then
                m_CheckButtons(index) = CType(ctrl, CheckBox)
                m_CheckButtons(index).Text = m_Item(index).ItemText
                index = index + 1
            End If
        Next
        Dim cb As CheckBox
        For Each cb In m_CheckButtons
            AddHandler cb.CheckedChanged, AddressOf EventCheckedChanged
        Next
        m_StopRaiseEvent = True
        Me.Value = initialValue
        m_StopRaiseEvent = False
    End Sub

    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal value As Integer)
            UpdateValue(value)
        End Set
    End Property

    Public Property Enabled() As Boolean
        Get
            Return m_GroupBox.Enabled
        End Get
        Set(ByVal value As Boolean)
            m_GroupBox.Enabled = value
        End Set
    End Property

    '   Maschera dei bit
    '   Gestisce tutti gli abilitazioni anche nell'evento ChangedValue
    Public Property EnabledMask() As Integer
        Get
            Return m_EnabledMask
        End Get
        Set(ByVal value As Integer)
            ' UpdateMask runs before the field is stored, so a ChangedValue raised while it forces
            ' a box on still sees the old EnabledMask.
            If m_EnabledMask <> value Then
                UpdateMask(value)
                m_EnabledMask = value
            End If
        End Set
    End Property

    Public Property NoChangedNoEvent() As Boolean
        Get
            Return m_NoChangedNoEvent
        End Get
        Set(ByVal value As Boolean)
            m_NoChangedNoEvent = value
        End Set
    End Property


    '   Gestisce un bit
    '   Gestisce un singolo abilitazioni nell'evento ChangedValue
    Public Sub EnableCheck(ByVal checkIndex As Integer, ByVal bEnable As Boolean)
        ' Starts from the current mask, -1 by default, and changes only the bit for checkIndex, a
        ' box position rather than an ItemID; the setter then applies the whole mask.
        Dim newMask As Integer = Me.EnabledMask
        If bEnable Then
            newMask = CWelneRelGlobal.BitSet(newMask, checkIndex)
        Else
            newMask = CWelneRelGlobal.BitClear(newMask, checkIndex)
        End If
        Me.EnabledMask = newMask
    End Sub

    Private Sub UpdateValue(ByVal newValue As Integer)
        ' With NoChangedNoEvent on, an unchanged value returns here, so no box is touched and no
        ' event is raised.
        If m_NoChangedNoEvent And newValue = m_Value Then Return
        If newValue < 0 Then Throw New Exception("Value non valido per CTortalorCheckButtonsGroup")
        Dim oldValue As Integer = m_Value
        m_UpdateValueByProperty = True
        Dim i As Integer
        ' Each box's Checked comes from BitTest on its own ItemID, so bits with no matching box
        ' are stored in m_Value but shown on no box.
        For i = 0 To m_TotalCheckButton - 1
            m_CheckButtons(i).Checked = CWelneRelGlobal.BitTest(newValue, m_Item(i).ItemID)
        Next
        m_UpdateValueByProperty = False
        m_Value = newValue
        If m_StopRaiseEvent Then Exit Sub
        RaiseEvent ChangedValue(oldValue, m_Value)
    End Sub

    Private Sub UpdateMask(ByVal newMask As Integer)
        Dim i As Integer
        For i = 0 To m_TotalCheckButton - 1
            ' Mask bits are read by box position i, while Value bits use ItemID; the two agree
            ' only when items are numbered in Controls order.
            m_CheckButtons(i).Enabled = CWelneRelGlobal.GetBit(newMask, i)
        Next
        ' If the mask leaves no checked box enabled, the first enabled box is checked; that change
        ' runs EventCheckedChanged, which sets its bit and raises ChangedValue unless events are
        ' stopped. With no box enabled nothing is checked.
        If Not AnyCheckedEnabled(newMask) Then
            For i = 0 To m_TotalCheckButton - 1
                If m_CheckButtons(i).Enabled Then
                    m_CheckButtons(i).Checked = True
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Function AnyCheckedEnabled(ByVal newMask As Integer) As Boolean
        Dim i As Integer
        For i = 0 To m_TotalCheckButton - 1
            If m_CheckButtons(i).Checked AndAlso CWelneRelGlobal.GetBit(newMask, i) Then Return True
        Next
        Return False
    End Function

    Public Property StopRaiseEvent() As Boolean
        Get
            Return m_StopRaiseEvent
        End Get
        Set(ByVal value As Boolean)
            m_StopRaiseEvent = value
        End Set
    End Property

    Private Sub EventCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skips changes made by UpdateValue, which stores the full value itself.
        If m_UpdateValueByProperty Then Exit Sub
        Dim cb As CheckBox = DirectCast(sender, CheckBox)
        ' The sender's position in the array picks the item whose ItemID bit is set or cleared;
        ' other bits of m_Value stay as they are, and with StopRaiseEvent set only the event is
        ' held back.
        Dim index As Integer = Array.IndexOf(Of CheckBox)(m_CheckButtons, cb)
        Dim oldValue As Integer = m_Value
        If cb.Checked Then
            m_Value = CWelneRelGlobal.BitSet(m_Value, m_Item(index).ItemID)
        Else
            m_Value = CWelneRelGlobal.BitClear(m_Value, m_Item(index).ItemID)
        End If
        If m_StopRaiseEvent Then Exit Sub
        RaiseEvent ChangedValue(oldValue, m_Value)
    End Sub
End Class
