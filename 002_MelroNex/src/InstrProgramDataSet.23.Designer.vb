Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLinearizeBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn04() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn04Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn04' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn05() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn05Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn05' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn06() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn06Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn06' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn07() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn07Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn07' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn08() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn08Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn08' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn09() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn09Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn09' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn10' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn11' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn12' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn13() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn13' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn14() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn14' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn15' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut00() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut00Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut00' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut00Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut01() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut01Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut01' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut02() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut02Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut02' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut03() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut03Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut03' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut04() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut04Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut04' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut05() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut05Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut05' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut06() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut06Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut06' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut07() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut07Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut07' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut08() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut08Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut08' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut09() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut09Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut09' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut10' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut11' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut12' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut13() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut13' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut14() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut14' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateOut15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut15' nella tabella 'CLinearizeB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateOut15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCLinearizeB")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCLinearizeB"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCLinearizeB.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_NumSpezzateNull() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_NumSpezzateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_NumSpezzateNull()
            Me(Me.tableCLinearizeB.m_NumSpezzateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn00Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn00Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn00Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn00Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn01Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn01Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn02Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn02Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn03Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn03Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn04Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn04Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn05Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn05Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn06Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn06Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn06Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn06Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn07Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn07Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn07Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn07Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn08Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn08Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn08Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn08Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn09Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn09Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn09Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn09Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn10Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn10Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn11Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn11Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn12Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn12Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn13Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn13Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn14Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn14Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn15Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateIn15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn15Null()
            Me(Me.tableCLinearizeB.m_CoordinateIn15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut00Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut00Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut00Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut00Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut01Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut01Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut02Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut02Column)
        End Function
        
    End Class
    
End Class
