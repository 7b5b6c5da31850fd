Option Strict Off
Option Explicit On

Namespace InstrProgramDataSetTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True)> _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Private _connection As Global.System.Data.IDbConnection

        Private _compatibilityControlTableAdapter As CompatibilityControlTableAdapter

        Private _counterProgrammiTableAdapter As CounterProgrammiTableAdapter

        Private _cAlarm1TableAdapter As CAlarm1TableAdapter

        Private _cAlarm2TableAdapter As CAlarm2TableAdapter

        Private _cAlarm3TableAdapter As CAlarm3TableAdapter

        Private _cAlarm4TableAdapter As CAlarm4TableAdapter

        Private _cAnalogOutTableAdapter As CAnalogOutTableAdapter

        Private _cCounterABTableAdapter As CCounterABTableAdapter

        Private _cDisplayTableAdapter As CDisplayTableAdapter

        Private _cFiltroDigitaleTableAdapter As CFiltroDigitaleTableAdapter

        Private _cInOutScaleTableAdapter As CInOutScaleTableAdapter

        Private _cInOutScaleBTableAdapter As CInOutScaleBTableAdapter

        Private _cLinearizeTableAdapter As CLinearizeTableAdapter

        Private _cLinearizeBTableAdapter As CLinearizeBTableAdapter

        Private _cModInstrTableAdapter As CModInstrTableAdapter

        Private _cRangeLSXHSXTableAdapter As CRangeLSXHSXTableAdapter

        Private _cRangeLSYTableAdapter As CRangeLSYTableAdapter

        Private _cRangeTF12TableAdapter As CRangeTF12TableAdapter

        Private _cRangeTRXTableAdapter As CRangeTRXTableAdapter

        Private _cSerialCommTableAdapter As CSerialCommTableAdapter

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CompatibilityControlTableAdapter() As CompatibilityControlTableAdapter
            Get
                Return Me._compatibilityControlTableAdapter
            End Get
            Set(ByVal value As CompatibilityControlTableAdapter)
                Me._compatibilityControlTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CounterProgrammiTableAdapter() As CounterProgrammiTableAdapter
            Get
                Return Me._counterProgrammiTableAdapter
            End Get
            Set(ByVal value As CounterProgrammiTableAdapter)
                Me._counterProgrammiTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CAlarm1TableAdapter() As CAlarm1TableAdapter
            Get
                Return Me._cAlarm1TableAdapter
            End Get
            Set(ByVal value As CAlarm1TableAdapter)
                Me._cAlarm1TableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CAlarm2TableAdapter() As CAlarm2TableAdapter
            Get
                Return Me._cAlarm2TableAdapter
            End Get
            Set(ByVal value As CAlarm2TableAdapter)
                Me._cAlarm2TableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CAlarm3TableAdapter() As CAlarm3TableAdapter
            Get
                Return Me._cAlarm3TableAdapter
            End Get
            Set(ByVal value As CAlarm3TableAdapter)
                Me._cAlarm3TableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CAlarm4TableAdapter() As CAlarm4TableAdapter
            Get
                Return Me._cAlarm4TableAdapter
            End Get
            Set(ByVal value As CAlarm4TableAdapter)
                Me._cAlarm4TableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CAnalogOutTableAdapter() As CAnalogOutTableAdapter
            Get
                Return Me._cAnalogOutTableAdapter
            End Get
            Set(ByVal value As CAnalogOutTableAdapter)
                Me._cAnalogOutTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CCounterABTableAdapter() As CCounterABTableAdapter
            Get
                Return Me._cCounterABTableAdapter
            End Get
            Set(ByVal value As CCounterABTableAdapter)
                Me._cCounterABTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CDisplayTableAdapter() As CDisplayTableAdapter
            Get
                Return Me._cDisplayTableAdapter
            End Get
            Set(ByVal value As CDisplayTableAdapter)
                Me._cDisplayTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CFiltroDigitaleTableAdapter() As CFiltroDigitaleTableAdapter
            Get
                Return Me._cFiltroDigitaleTableAdapter
            End Get
            Set(ByVal value As CFiltroDigitaleTableAdapter)
                Me._cFiltroDigitaleTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CInOutScaleTableAdapter() As CInOutScaleTableAdapter
            Get
                Return Me._cInOutScaleTableAdapter
            End Get
            Set(ByVal value As CInOutScaleTableAdapter)
                Me._cInOutScaleTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CInOutScaleBTableAdapter() As CInOutScaleBTableAdapter
            Get
                Return Me._cInOutScaleBTableAdapter
            End Get
            Set(ByVal value As CInOutScaleBTableAdapter)
                Me._cInOutScaleBTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CLinearizeTableAdapter() As CLinearizeTableAdapter
            Get
                Return Me._cLinearizeTableAdapter
            End Get
            Set(ByVal value As CLinearizeTableAdapter)
                Me._cLinearizeTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CLinearizeBTableAdapter() As CLinearizeBTableAdapter
            Get
                Return Me._cLinearizeBTableAdapter
            End Get
            Set(ByVal value As CLinearizeBTableAdapter)
                Me._cLinearizeBTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CModInstrTableAdapter() As CModInstrTableAdapter
            Get
                Return Me._cModInstrTableAdapter
            End Get
            Set(ByVal value As CModInstrTableAdapter)
                Me._cModInstrTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CRangeLSXHSXTableAdapter() As CRangeLSXHSXTableAdapter
            Get
                Return Me._cRangeLSXHSXTableAdapter
            End Get
            Set(ByVal value As CRangeLSXHSXTableAdapter)
                Me._cRangeLSXHSXTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CRangeLSYTableAdapter() As CRangeLSYTableAdapter
            Get
                Return Me._cRangeLSYTableAdapter
            End Get
            Set(ByVal value As CRangeLSYTableAdapter)
                Me._cRangeLSYTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CRangeTF12TableAdapter() As CRangeTF12TableAdapter
            Get
                Return Me._cRangeTF12TableAdapter
            End Get
            Set(ByVal value As CRangeTF12TableAdapter)
                Me._cRangeTF12TableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CRangeTRXTableAdapter() As CRangeTRXTableAdapter
            Get
                Return Me._cRangeTRXTableAdapter
            End Get
            Set(ByVal value As CRangeTRXTableAdapter)
                Me._cRangeTRXTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CSerialCommTableAdapter() As CSerialCommTableAdapter
            Get
                Return Me._cSerialCommTableAdapter
            End Get
            Set(ByVal value As CSerialCommTableAdapter)
                Me._cSerialCommTableAdapter = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._compatibilityControlTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._compatibilityControlTableAdapter.Connection) Is Nothing)) Then
                    Return Me._compatibilityControlTableAdapter.Connection
                End If
                If ((Not (Me._counterProgrammiTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._counterProgrammiTableAdapter.Connection) Is Nothing)) Then
                    Return Me._counterProgrammiTableAdapter.Connection
                End If
                If ((Not (Me._cAlarm1TableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cAlarm1TableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAlarm1TableAdapter.Connection
                End If
                If ((Not (Me._cAlarm2TableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cAlarm2TableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAlarm2TableAdapter.Connection
                End If
                If ((Not (Me._cAlarm3TableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cAlarm3TableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAlarm3TableAdapter.Connection
                End If
                If ((Not (Me._cAlarm4TableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cAlarm4TableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAlarm4TableAdapter.Connection
                End If
                If ((Not (Me._cAnalogOutTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cAnalogOutTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cAnalogOutTableAdapter.Connection
                End If
                If ((Not (Me._cCounterABTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cCounterABTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cCounterABTableAdapter.Connection
                End If
                If ((Not (Me._cDisplayTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cDisplayTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cDisplayTableAdapter.Connection
                End If
                If ((Not (Me._cFiltroDigitaleTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cFiltroDigitaleTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cFiltroDigitaleTableAdapter.Connection
                End If
                If ((Not (Me._cInOutScaleTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cInOutScaleTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cInOutScaleTableAdapter.Connection
                End If
                If ((Not (Me._cInOutScaleBTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cInOutScaleBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cInOutScaleBTableAdapter.Connection
                End If
                If ((Not (Me._cLinearizeTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cLinearizeTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cLinearizeTableAdapter.Connection
                End If
                If ((Not (Me._cLinearizeBTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cLinearizeBTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cLinearizeBTableAdapter.Connection
                End If
                If ((Not (Me._cModInstrTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cModInstrTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cModInstrTableAdapter.Connection
                End If
                If ((Not (Me._cRangeLSXHSXTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cRangeLSXHSXTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cRangeLSXHSXTableAdapter.Connection
                End If
                If ((Not (Me._cRangeLSYTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cRangeLSYTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cRangeLSYTableAdapter.Connection
                End If
                If ((Not (Me._cRangeTF12TableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cRangeTF12TableAdapter.Connection) Is Nothing)) Then
                    Return Me._cRangeTF12TableAdapter.Connection
                End If
                If ((Not (Me._cRangeTRXTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cRangeTRXTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cRangeTRXTableAdapter.Connection
                End If
                If ((Not (Me._cSerialCommTableAdapter) Is Nothing) _
                            AndAlso (Not (Me._cSerialCommTableAdapter.Connection) Is Nothing)) Then
                    Return Me._cSerialCommTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set(ByVal value As Global.System.Data.IDbConnection)
                Me._connection = value
            End Set
        End Property
    End Class
End Namespace
