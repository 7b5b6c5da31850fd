Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Public Partial Class CRangeLSYRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCRangeLSY")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCRangeLSY"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCRangeLSY.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_RangeMasterLSYNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_RangeMasterLSYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_RangeMasterLSYNull()
            Me(Me.tableCRangeLSY.m_RangeMasterLSYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_Input1CNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_Input1CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_Input1CNull()
            Me(Me.tableCRangeLSY.m_Input1CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_Input2CNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_Input2CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_Input2CNull()
            Me(Me.tableCRangeLSY.m_Input2CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_Input3CNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_Input3CColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_Input3CNull()
            Me(Me.tableCRangeLSY.m_Input3CColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_Input1DNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_Input1DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_Input1DNull()
            Me(Me.tableCRangeLSY.m_Input1DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_Input2DNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_Input2DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_Input2DNull()
            Me(Me.tableCRangeLSY.m_Input2DColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_Input3DNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSY.m_Input3DColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_Input3DNull()
            Me(Me.tableCRangeLSY.m_Input3DColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Partial Class CRangeTF12Row
        Inherits Global.System.Data.DataRow
        
        Private tableCRangeTF12 As CRangeTF12DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCRangeTF12 = CType(Me.Table,CRangeTF12DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCRangeTF12.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCRangeTF12.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CRangeTF12' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_TFxFunction() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.m_TFxFunctionColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_TFxFunction' nella tabella 'CRangeTF12' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.m_TFxFunctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_ImpGiroA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.m_ImpGiroAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_ImpGiroA' nella tabella 'CRangeTF12' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.m_ImpGiroAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_UnitaIngA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.m_UnitaIngAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_UnitaIngA' nella tabella 'CRangeTF12' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.m_UnitaIngAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_ImpGiroB() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.m_ImpGiroBColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_ImpGiroB' nella tabella 'CRangeTF12' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.m_ImpGiroBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_UnitaIngB() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.m_UnitaIngBColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_UnitaIngB' nella tabella 'CRangeTF12' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.m_UnitaIngBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_DigitalInFunction() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTF12.m_DigitalInFunctionColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_DigitalInFunction' nella tabella 'CRangeTF12' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTF12.m_DigitalInFunctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCRangeTF12")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCRangeTF12"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCRangeTF12.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_TFxFunctionNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.m_TFxFunctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_TFxFunctionNull()
            Me(Me.tableCRangeTF12.m_TFxFunctionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_ImpGiroANull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.m_ImpGiroAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_ImpGiroANull()
            Me(Me.tableCRangeTF12.m_ImpGiroAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_UnitaIngANull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.m_UnitaIngAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_UnitaIngANull()
            Me(Me.tableCRangeTF12.m_UnitaIngAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_ImpGiroBNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.m_ImpGiroBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_ImpGiroBNull()
            Me(Me.tableCRangeTF12.m_ImpGiroBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_UnitaIngBNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.m_UnitaIngBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_UnitaIngBNull()
            Me(Me.tableCRangeTF12.m_UnitaIngBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_DigitalInFunctionNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTF12.m_DigitalInFunctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_DigitalInFunctionNull()
            Me(Me.tableCRangeTF12.m_DigitalInFunctionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Partial Class CRangeTRXRow
        Inherits Global.System.Data.DataRow
        
        Private tableCRangeTRX As CRangeTRXDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCRangeTRX = CType(Me.Table,CRangeTRXDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCRangeTRX.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCRangeTRX.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTRX.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CRangeTRX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTRX.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_ProbeSelect() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTRX.m_ProbeSelectColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_ProbeSelect' nella tabella 'CRangeTRX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTRX.m_ProbeSelectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_CJC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTRX.m_CJCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CJC' nella tabella 'CRangeTRX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTRX.m_CJCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_TempCJC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTRX.m_TempCJCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_TempCJC' nella tabella 'CRangeTRX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTRX.m_TempCJCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_Range() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTRX.m_RangeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Range' nella tabella 'CRangeTRX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTRX.m_RangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_DigitalInFunction() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeTRX.m_DigitalInFunctionColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_DigitalInFunction' nella tabella 'CRangeTRX' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeTRX.m_DigitalInFunctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCRangeTRX")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCRangeTRX"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTRX.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCRangeTRX.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_ProbeSelectNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTRX.m_ProbeSelectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_ProbeSelectNull()
            Me(Me.tableCRangeTRX.m_ProbeSelectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_CJCNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTRX.m_CJCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_CJCNull()
            Me(Me.tableCRangeTRX.m_CJCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_TempCJCNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTRX.m_TempCJCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_TempCJCNull()
            Me(Me.tableCRangeTRX.m_TempCJCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_RangeNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTRX.m_RangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_RangeNull()
            Me(Me.tableCRangeTRX.m_RangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_DigitalInFunctionNull() As Boolean
            Return Me.IsNull(Me.tableCRangeTRX.m_DigitalInFunctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_DigitalInFunctionNull()
            Me(Me.tableCRangeTRX.m_DigitalInFunctionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Partial Class CSerialCommRow
        Inherits Global.System.Data.DataRow
        
        Private tableCSerialComm As CSerialCommDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCSerialComm = CType(Me.Table,CSerialCommDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCSerialComm.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCSerialComm.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCSerialComm.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CSerialComm' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCSerialComm.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_NetworkAdd() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCSerialComm.m_NetworkAddColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_NetworkAdd' nella tabella 'CSerialComm' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCSerialComm.m_NetworkAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property m_BaudRate() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCSerialComm.m_BaudRateColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_BaudRate' nella tabella 'CSerialComm' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCSerialComm.m_BaudRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCSerialComm")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCSerialComm"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCSerialComm.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCSerialComm.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_NetworkAddNull() As Boolean
            Return Me.IsNull(Me.tableCSerialComm.m_NetworkAddColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_NetworkAddNull()
            Me(Me.tableCSerialComm.m_NetworkAddColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function Ism_BaudRateNull() As Boolean
            Return Me.IsNull(Me.tableCSerialComm.m_BaudRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub Setm_BaudRateNull()
            Me(Me.tableCSerialComm.m_BaudRateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CompatibilityControlRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CompatibilityControlRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As CompatibilityControlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As CompatibilityControlRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CounterProgrammiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CounterProgrammiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As CounterProgrammiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As CounterProgrammiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ProgrammiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProgrammiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As ProgrammiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As ProgrammiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CAlarm1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CAlarm1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As CAlarm1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As CAlarm1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class CAlarm2RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CAlarm2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As CAlarm2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As CAlarm2Row
            Get
                Return Me.eventRow
            End Get
        End Property
    End Class
    
End Class
