Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CAlarm3Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitDisattivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_RitDisattivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitDisattivazione' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_RitDisattivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_AlarmTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmType' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_AlarmTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RelayStatus() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_RelayStatusColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RelayStatus' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_RelayStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmColor() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm3.m_AlarmColorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmColor' nella tabella 'CAlarm3' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm3.m_AlarmColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCAlarm3")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCAlarm3"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCAlarm3.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ChannelNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_ChannelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ChannelNull()
            Me(Me.tableCAlarm3.m_ChannelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_MinAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinAlarmScaleNull()
            Me(Me.tableCAlarm3.m_MinAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_MaxAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxAlarmScaleNull()
            Me(Me.tableCAlarm3.m_MaxAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmSetPointNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_AlarmSetPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmSetPointNull()
            Me(Me.tableCAlarm3.m_AlarmSetPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_IsteresiNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_IsteresiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_IsteresiNull()
            Me(Me.tableCAlarm3.m_IsteresiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitAttivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_RitAttivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitAttivazioneNull()
            Me(Me.tableCAlarm3.m_RitAttivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitDisattivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_RitDisattivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitDisattivazioneNull()
            Me(Me.tableCAlarm3.m_RitDisattivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmTypeNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_AlarmTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmTypeNull()
            Me(Me.tableCAlarm3.m_AlarmTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RelayStatusNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_RelayStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RelayStatusNull()
            Me(Me.tableCAlarm3.m_RelayStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmColorNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm3.m_AlarmColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmColorNull()
            Me(Me.tableCAlarm3.m_AlarmColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CAlarm4Row
        Inherits Global.System.Data.DataRow
        
        Private tableCAlarm4 As CAlarm4DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCAlarm4 = CType(Me.Table,CAlarm4DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCAlarm4.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCAlarm4.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Channel() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_ChannelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Channel' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_ChannelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_MinAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinAlarmScale' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_MinAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_MaxAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxAlarmScale' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_MaxAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmSetPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_AlarmSetPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmSetPoint' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_AlarmSetPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Isteresi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_IsteresiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Isteresi' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_IsteresiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitAttivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_RitAttivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitAttivazione' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_RitAttivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RitDisattivazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_RitDisattivazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RitDisattivazione' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_RitDisattivazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_AlarmTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmType' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_AlarmTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RelayStatus() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_RelayStatusColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RelayStatus' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_RelayStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_AlarmColor() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm4.m_AlarmColorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_AlarmColor' nella tabella 'CAlarm4' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm4.m_AlarmColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCAlarm4")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCAlarm4"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCAlarm4.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ChannelNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_ChannelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ChannelNull()
            Me(Me.tableCAlarm4.m_ChannelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_MinAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinAlarmScaleNull()
            Me(Me.tableCAlarm4.m_MinAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxAlarmScaleNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_MaxAlarmScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxAlarmScaleNull()
            Me(Me.tableCAlarm4.m_MaxAlarmScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmSetPointNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_AlarmSetPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmSetPointNull()
            Me(Me.tableCAlarm4.m_AlarmSetPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_IsteresiNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_IsteresiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_IsteresiNull()
            Me(Me.tableCAlarm4.m_IsteresiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitAttivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_RitAttivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitAttivazioneNull()
            Me(Me.tableCAlarm4.m_RitAttivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RitDisattivazioneNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_RitDisattivazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RitDisattivazioneNull()
            Me(Me.tableCAlarm4.m_RitDisattivazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmTypeNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_AlarmTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmTypeNull()
            Me(Me.tableCAlarm4.m_AlarmTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RelayStatusNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_RelayStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RelayStatusNull()
            Me(Me.tableCAlarm4.m_RelayStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_AlarmColorNull() As Boolean
            Return Me.IsNull(Me.tableCAlarm4.m_AlarmColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_AlarmColorNull()
            Me(Me.tableCAlarm4.m_AlarmColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CAnalogOutRow
        Inherits Global.System.Data.DataRow
        
        Private tableCAnalogOut As CAnalogOutDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCAnalogOut = CType(Me.Table,CAnalogOutDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCAnalogOut.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCAnalogOut.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAnalogOut.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CAnalogOut' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAnalogOut.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Channel() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAnalogOut.m_ChannelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Channel' nella tabella 'CAnalogOut' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAnalogOut.m_ChannelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxOut() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAnalogOut.m_MaxOutColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxOut' nella tabella 'CAnalogOut' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAnalogOut.m_MaxOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinOut() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAnalogOut.m_MinOutColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinOut' nella tabella 'CAnalogOut' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAnalogOut.m_MinOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_TypeSignalOut() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAnalogOut.m_TypeSignalOutColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_TypeSignalOut' nella tabella 'CAnalogOut' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAnalogOut.m_TypeSignalOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCAnalogOut")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCAnalogOut"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCAnalogOut.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCAnalogOut.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ChannelNull() As Boolean
            Return Me.IsNull(Me.tableCAnalogOut.m_ChannelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ChannelNull()
            Me(Me.tableCAnalogOut.m_ChannelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxOutNull() As Boolean
            Return Me.IsNull(Me.tableCAnalogOut.m_MaxOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxOutNull()
            Me(Me.tableCAnalogOut.m_MaxOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinOutNull() As Boolean
            Return Me.IsNull(Me.tableCAnalogOut.m_MinOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinOutNull()
            Me(Me.tableCAnalogOut.m_MinOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_TypeSignalOutNull() As Boolean
            Return Me.IsNull(Me.tableCAnalogOut.m_TypeSignalOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_TypeSignalOutNull()
            Me(Me.tableCAnalogOut.m_TypeSignalOutColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CCounterABRow
        Inherits Global.System.Data.DataRow
        
        Private tableCCounterAB As CCounterABDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCCounterAB = CType(Me.Table,CCounterABDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCCounterAB.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCCounterAB.IDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
