Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CAlarm1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmSetPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_AlarmSetPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmSetPoint' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_AlarmSetPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Isteresi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_IsteresiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Isteresi' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_IsteresiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitAttivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_RitAttivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitAttivazione' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_RitAttivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitDisattivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_RitDisattivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitDisattivazione' nella tabella 'CAlarm1' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_RitDisattivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_AlarmTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmType' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_AlarmTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RelayStatus() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_RelayStatusColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RelayStatus' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_RelayStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmColor() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_AlarmColorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmColor' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_AlarmColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCAlarm1")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCAlarm1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCAlarm1.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ChannelNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_ChannelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ChannelNull()
            Me(Me.tableCAlarm1.m_ChannelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_MinAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinAlarmScaleNull()
            Me(Me.tableCAlarm1.m_MinAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_MaxAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxAlarmScaleNull()
            Me(Me.tableCAlarm1.m_MaxAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmSetPointNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_AlarmSetPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmSetPointNull()
            Me(Me.tableCAlarm1.m_AlarmSetPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_IsteresiNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_IsteresiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_IsteresiNull()
            Me(Me.tableCAlarm1.m_IsteresiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitAttivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_RitAttivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitAttivazioneNull()
            Me(Me.tableCAlarm1.m_RitAttivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitDisattivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_RitDisattivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitDisattivazioneNull()
            Me(Me.tableCAlarm1.m_RitDisattivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmTypeNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_AlarmTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmTypeNull()
            Me(Me.tableCAlarm1.m_AlarmTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RelayStatusNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_RelayStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RelayStatusNull()
            Me(Me.tableCAlarm1.m_RelayStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmColorNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm1.m_AlarmColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmColorNull()
            Me(Me.tableCAlarm1.m_AlarmColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CAlarm2Row
        Inherits Global.System.Data.DataRow
        
        Private tableCAlarm2 As CAlarm2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCAlarm2 = CType(Me.Table,CAlarm2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCAlarm2.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCAlarm2.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Channel() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_ChannelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Channel' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_ChannelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_MinAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinAlarmScale' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_MinAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_MaxAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxAlarmScale' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_MaxAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmSetPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_AlarmSetPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmSetPoint' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_AlarmSetPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Isteresi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_IsteresiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Isteresi' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_IsteresiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitAttivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_RitAttivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitAttivazione' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_RitAttivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitDisattivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_RitDisattivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitDisattivazione' nella tabella 'CAlarm2' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_RitDisattivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_AlarmTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmType' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_AlarmTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RelayStatus() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_RelayStatusColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RelayStatus' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_RelayStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmColor() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm2.m_AlarmColorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmColor' nella tabella 'CAlarm2' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm2.m_AlarmColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCAlarm2")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCAlarm2"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCAlarm2.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ChannelNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_ChannelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ChannelNull()
            Me(Me.tableCAlarm2.m_ChannelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_MinAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinAlarmScaleNull()
            Me(Me.tableCAlarm2.m_MinAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_MaxAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxAlarmScaleNull()
            Me(Me.tableCAlarm2.m_MaxAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmSetPointNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_AlarmSetPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmSetPointNull()
            Me(Me.tableCAlarm2.m_AlarmSetPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_IsteresiNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_IsteresiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_IsteresiNull()
            Me(Me.tableCAlarm2.m_IsteresiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitAttivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_RitAttivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitAttivazioneNull()
            Me(Me.tableCAlarm2.m_RitAttivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitDisattivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_RitDisattivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitDisattivazioneNull()
            Me(Me.tableCAlarm2.m_RitDisattivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmTypeNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_AlarmTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmTypeNull()
            Me(Me.tableCAlarm2.m_AlarmTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RelayStatusNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_RelayStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RelayStatusNull()
            Me(Me.tableCAlarm2.m_RelayStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmColorNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm2.m_AlarmColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmColorNull()
            Me(Me.tableCAlarm2.m_AlarmColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CAlarm3Row
        Inherits Global.System.Data.DataRow
        
        Private tableCAlarm3 As CAlarm3DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCAlarm3 = CType(Me.Table,CAlarm3DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCAlarm3.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCAlarm3.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Channel() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_ChannelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Channel' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_ChannelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_MinAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinAlarmScale' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_MinAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_MaxAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxAlarmScale' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_MaxAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmSetPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_AlarmSetPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmSetPoint' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_AlarmSetPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Isteresi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_IsteresiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Isteresi' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_IsteresiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitAttivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_RitAttivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitAttivazione' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_RitAttivazioneColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
