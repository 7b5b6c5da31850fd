Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CInOutScaleRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCInOutScale.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ElectricDigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_ElectricDigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ElectricDigitalPointNull()
            Me(Me.tableCInOutScale.m_ElectricDigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinElectricScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_MinElectricScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinElectricScaleNull()
            Me(Me.tableCInOutScale.m_MinElectricScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxElectricScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_MaxElectricScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxElectricScaleNull()
            Me(Me.tableCInOutScale.m_MaxElectricScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MeasureDigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_MeasureDigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MeasureDigitalPointNull()
            Me(Me.tableCInOutScale.m_MeasureDigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinMeasureScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_MinMeasureScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinMeasureScaleNull()
            Me(Me.tableCInOutScale.m_MinMeasureScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxMeasureScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_MaxMeasureScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxMeasureScaleNull()
            Me(Me.tableCInOutScale.m_MaxMeasureScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_LinearizzazioneNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.m_LinearizzazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_LinearizzazioneNull()
            Me(Me.tableCInOutScale.m_LinearizzazioneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CInOutScaleBRow
        Inherits Global.System.Data.DataRow
        
        Private tableCInOutScaleB As CInOutScaleBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCInOutScaleB = CType(Me.Table,CInOutScaleBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCInOutScaleB.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCInOutScaleB.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "IDProgramma"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_ElectricDigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_ElectricDigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_ElectricDigitalPoint"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_ElectricDigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinElectricScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_MinElectricScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_MinElectricScale"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_MinElectricScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxElectricScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_MaxElectricScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_MaxElectricScale"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_MaxElectricScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MeasureDigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_MeasureDigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_MeasureDigitalPoint"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_MeasureDigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinMeasureScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_MinMeasureScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_MinMeasureScale"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_MinMeasureScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxMeasureScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_MaxMeasureScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_MaxMeasureScale"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_MaxMeasureScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Linearizzazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScaleB.m_LinearizzazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_Linearizzazione"& _
                            "' nella tabella '"& _
                            "CInOutScaleB"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScaleB.m_LinearizzazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCInOutScaleB")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCInOutScaleB"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCInOutScaleB.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ElectricDigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_ElectricDigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ElectricDigitalPointNull()
            Me(Me.tableCInOutScaleB.m_ElectricDigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinElectricScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_MinElectricScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinElectricScaleNull()
            Me(Me.tableCInOutScaleB.m_MinElectricScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxElectricScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_MaxElectricScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxElectricScaleNull()
            Me(Me.tableCInOutScaleB.m_MaxElectricScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MeasureDigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_MeasureDigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MeasureDigitalPointNull()
            Me(Me.tableCInOutScaleB.m_MeasureDigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinMeasureScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_MinMeasureScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinMeasureScaleNull()
            Me(Me.tableCInOutScaleB.m_MinMeasureScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxMeasureScaleNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_MaxMeasureScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxMeasureScaleNull()
            Me(Me.tableCInOutScaleB.m_MaxMeasureScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_LinearizzazioneNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScaleB.m_LinearizzazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_LinearizzazioneNull()
            Me(Me.tableCInOutScaleB.m_LinearizzazioneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CLinearizeRow
        Inherits Global.System.Data.DataRow
        
        Private tableCLinearize As CLinearizeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCLinearize = CType(Me.Table,CLinearizeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCLinearize.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCLinearize.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "IDProgramma"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_NumSpezzate() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_NumSpezzateColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_NumSpezzate"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_NumSpezzateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn00() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn00Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn00"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn00Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn01() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn01Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn01"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn02() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn02Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn02"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn02Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn03() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn03Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn03"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn03Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn04() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn04Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn04"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn04Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn05() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn05Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn05"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn05Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn06() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn06Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn06"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn06Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn07() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn07Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn07"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn07Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn08() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn08Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn08"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn08Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn09() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn09Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn09"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn09Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn10"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn11() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn11"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn12() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn12"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn13() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn13"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn14() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn14"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateIn15() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateIn15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateIn15"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateIn15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut00() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut00Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateOut00"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut00Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut01() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut01Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateOut01"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut01Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CoordinateOut02() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCLinearize.m_CoordinateOut02Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '"& _
                            "m_CoordinateOut02"& _
                            "' nella tabella '"& _
                            "CLinearize"& _
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCLinearize.m_CoordinateOut02Column) = value
            End Set
        End Property
        
    End Class
    
End Class
