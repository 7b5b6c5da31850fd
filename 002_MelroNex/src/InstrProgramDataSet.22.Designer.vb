Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLinearizeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut03() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut03Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut03' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut04() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut04Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut04' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut05() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut05Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut05' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut06() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut06Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut06' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut07() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut07Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut07' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut08() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut08Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut08' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut09() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut09Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut09' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut10' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut11' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut12' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut13() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut13' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut14() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut14' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateOut15' nella tabella 'CLinearize' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCLinearize")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCLinearize"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCLinearize.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCLinearize.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_NumSpezzateNull() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_NumSpezzateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_NumSpezzateNull()
            Me(Me.tableCLinearize.m_NumSpezzateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn00Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn00Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn00Null()
            Me(Me.tableCLinearize.m_CoordinateIn00Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn01Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn01Null()
            Me(Me.tableCLinearize.m_CoordinateIn01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn02Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn02Null()
            Me(Me.tableCLinearize.m_CoordinateIn02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn03Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn03Null()
            Me(Me.tableCLinearize.m_CoordinateIn03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn04Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn04Null()
            Me(Me.tableCLinearize.m_CoordinateIn04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn05Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn05Null()
            Me(Me.tableCLinearize.m_CoordinateIn05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn06Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn06Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn06Null()
            Me(Me.tableCLinearize.m_CoordinateIn06Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn07Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn07Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn07Null()
            Me(Me.tableCLinearize.m_CoordinateIn07Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn08Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn08Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn08Null()
            Me(Me.tableCLinearize.m_CoordinateIn08Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn09Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn09Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn09Null()
            Me(Me.tableCLinearize.m_CoordinateIn09Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn10Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn10Null()
            Me(Me.tableCLinearize.m_CoordinateIn10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn11Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn11Null()
            Me(Me.tableCLinearize.m_CoordinateIn11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn12Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn12Null()
            Me(Me.tableCLinearize.m_CoordinateIn12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn13Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn13Null()
            Me(Me.tableCLinearize.m_CoordinateIn13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn14Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn14Null()
            Me(Me.tableCLinearize.m_CoordinateIn14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateIn15Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateIn15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateIn15Null()
            Me(Me.tableCLinearize.m_CoordinateIn15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut00Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut00Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut00Null()
            Me(Me.tableCLinearize.m_CoordinateOut00Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut01Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut01Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut01Null()
            Me(Me.tableCLinearize.m_CoordinateOut01Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut02Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut02Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut02Null()
            Me(Me.tableCLinearize.m_CoordinateOut02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut03Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut03Null()
            Me(Me.tableCLinearize.m_CoordinateOut03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut04Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut04Null()
            Me(Me.tableCLinearize.m_CoordinateOut04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut05Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut05Null()
            Me(Me.tableCLinearize.m_CoordinateOut05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut06Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut06Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut06Null()
            Me(Me.tableCLinearize.m_CoordinateOut06Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut07Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut07Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut07Null()
            Me(Me.tableCLinearize.m_CoordinateOut07Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut08Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut08Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut08Null()
            Me(Me.tableCLinearize.m_CoordinateOut08Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut09Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut09Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut09Null()
            Me(Me.tableCLinearize.m_CoordinateOut09Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut10Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut10Null()
            Me(Me.tableCLinearize.m_CoordinateOut10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut11Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut11Null()
            Me(Me.tableCLinearize.m_CoordinateOut11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut12Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut12Null()
            Me(Me.tableCLinearize.m_CoordinateOut12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut13Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut13Null()
            Me(Me.tableCLinearize.m_CoordinateOut13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut14Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut14Null()
            Me(Me.tableCLinearize.m_CoordinateOut14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut15Null() As Boolean
            Return Me.IsNull(Me.tableCLinearize.m_CoordinateOut15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut15Null()
            Me(Me.tableCLinearize.m_CoordinateOut15Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CLinearizeBRow
        Inherits Global.System.Data.DataRow
        
        Private tableCLinearizeB As CLinearizeBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCLinearizeB = CType(Me.Table,CLinearizeBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCLinearizeB.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCLinearizeB.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_NumSpezzate() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_NumSpezzateColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_NumSpezzate' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_NumSpezzateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn00() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn00Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn00' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn00Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn01() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn01Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn01' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn02() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn02Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn02' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn03() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearizeB.m_CoordinateIn03Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CoordinateIn03' nella tabella 'CLinearizeB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearizeB.m_CoordinateIn03Column) = value
            End Set
        End Property
        
    End Class
    
End Class
