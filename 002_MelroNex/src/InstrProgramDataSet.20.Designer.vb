Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCounterABRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CCounterAB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_ElectricDigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_ElectricDigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_ElectricDigitalPoint' nella tabella 'CCounterAB' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_ElectricDigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinElectricScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_MinElectricScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinElectricScale' nella tabella 'CCounterAB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_MinElectricScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxElectricScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_MaxElectricScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxElectricScale' nella tabella 'CCounterAB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_MaxElectricScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MeasureDigitalPointCounterA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_MeasureDigitalPointCounterAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MeasureDigitalPointCounterA' nella tabella 'CCounterAB'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_MeasureDigitalPointCounterAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CounterADigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_CounterADigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CounterADigitalPoint' nella tabella 'CCounterAB' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_CounterADigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CounterAPulseWeight() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_CounterAPulseWeightColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CounterAPulseWeight' nella tabella 'CCounterAB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_CounterAPulseWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MeasureDigitalPointCounterB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_MeasureDigitalPointCounterBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MeasureDigitalPointCounterB' nella tabella 'CCounterAB'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_MeasureDigitalPointCounterBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CounterBDigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_CounterBDigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CounterBDigitalPoint' nella tabella 'CCounterAB' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_CounterBDigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_CounterBPulseWeight() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCCounterAB.m_CounterBPulseWeightColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_CounterBPulseWeight' nella tabella 'CCounterAB' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCCounterAB.m_CounterBPulseWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCCounterAB")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCCounterAB"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCCounterAB.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ElectricDigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_ElectricDigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ElectricDigitalPointNull()
            Me(Me.tableCCounterAB.m_ElectricDigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MinElectricScaleNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_MinElectricScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MinElectricScaleNull()
            Me(Me.tableCCounterAB.m_MinElectricScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MaxElectricScaleNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_MaxElectricScaleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MaxElectricScaleNull()
            Me(Me.tableCCounterAB.m_MaxElectricScaleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MeasureDigitalPointCounterANull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_MeasureDigitalPointCounterAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MeasureDigitalPointCounterANull()
            Me(Me.tableCCounterAB.m_MeasureDigitalPointCounterAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CounterADigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_CounterADigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CounterADigitalPointNull()
            Me(Me.tableCCounterAB.m_CounterADigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CounterAPulseWeightNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_CounterAPulseWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CounterAPulseWeightNull()
            Me(Me.tableCCounterAB.m_CounterAPulseWeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MeasureDigitalPointCounterBNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_MeasureDigitalPointCounterBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MeasureDigitalPointCounterBNull()
            Me(Me.tableCCounterAB.m_MeasureDigitalPointCounterBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CounterBDigitalPointNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_CounterBDigitalPointColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CounterBDigitalPointNull()
            Me(Me.tableCCounterAB.m_CounterBDigitalPointColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CounterBPulseWeightNull() As Boolean
            Return Me.IsNull(Me.tableCCounterAB.m_CounterBPulseWeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CounterBPulseWeightNull()
            Me(Me.tableCCounterAB.m_CounterBPulseWeightColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CDisplayRow
        Inherits Global.System.Data.DataRow
        
        Private tableCDisplay As CDisplayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCDisplay = CType(Me.Table,CDisplayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCDisplay.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCDisplay.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCDisplay.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CDisplay' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCDisplay.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_DisplayDigit() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCDisplay.m_DisplayDigitColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_DisplayDigit' nella tabella 'CDisplay' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCDisplay.m_DisplayDigitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_DisplayColor() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCDisplay.m_DisplayColorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_DisplayColor' nella tabella 'CDisplay' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCDisplay.m_DisplayColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Password() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCDisplay.m_PasswordColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Password' nella tabella 'CDisplay' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCDisplay.m_PasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCDisplay")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCDisplay"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCDisplay.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCDisplay.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_DisplayDigitNull() As Boolean
            Return Me.IsNull(Me.tableCDisplay.m_DisplayDigitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_DisplayDigitNull()
            Me(Me.tableCDisplay.m_DisplayDigitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_DisplayColorNull() As Boolean
            Return Me.IsNull(Me.tableCDisplay.m_DisplayColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_DisplayColorNull()
            Me(Me.tableCDisplay.m_DisplayColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_PasswordNull() As Boolean
            Return Me.IsNull(Me.tableCDisplay.m_PasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_PasswordNull()
            Me(Me.tableCDisplay.m_PasswordColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CFiltroDigitaleRow
        Inherits Global.System.Data.DataRow
        
        Private tableCFiltroDigitale As CFiltroDigitaleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCFiltroDigitale = CType(Me.Table,CFiltroDigitaleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCFiltroDigitale.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCFiltroDigitale.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCFiltroDigitale.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CFiltroDigitale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFiltroDigitale.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Campo() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCFiltroDigitale.m_CampoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Campo' nella tabella 'CFiltroDigitale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFiltroDigitale.m_CampoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Coeff() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCFiltroDigitale.m_CoeffColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Coeff' nella tabella 'CFiltroDigitale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCFiltroDigitale.m_CoeffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCFiltroDigitale")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCFiltroDigitale"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCFiltroDigitale.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCFiltroDigitale.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CampoNull() As Boolean
            Return Me.IsNull(Me.tableCFiltroDigitale.m_CampoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CampoNull()
            Me(Me.tableCFiltroDigitale.m_CampoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoeffNull() As Boolean
            Return Me.IsNull(Me.tableCFiltroDigitale.m_CoeffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoeffNull()
            Me(Me.tableCFiltroDigitale.m_CoeffColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CInOutScaleRow
        Inherits Global.System.Data.DataRow
        
        Private tableCInOutScale As CInOutScaleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCInOutScale = CType(Me.Table,CInOutScaleDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCInOutScale.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCInOutScale.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CInOutScale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_ElectricDigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_ElectricDigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_ElectricDigitalPoint' nella tabella 'CInOutScale' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_ElectricDigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinElectricScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_MinElectricScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinElectricScale' nella tabella 'CInOutScale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_MinElectricScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxElectricScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_MaxElectricScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxElectricScale' nella tabella 'CInOutScale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_MaxElectricScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MeasureDigitalPoint() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_MeasureDigitalPointColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MeasureDigitalPoint' nella tabella 'CInOutScale' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_MeasureDigitalPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinMeasureScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_MinMeasureScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MinMeasureScale' nella tabella 'CInOutScale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_MinMeasureScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxMeasureScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_MaxMeasureScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MaxMeasureScale' nella tabella 'CInOutScale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_MaxMeasureScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Linearizzazione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCInOutScale.m_LinearizzazioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Linearizzazione' nella tabella 'CInOutScale' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCInOutScale.m_LinearizzazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCInOutScale")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCInOutScale"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCInOutScale.IDProgrammaColumn)
        End Function
        
    End Class
    
End Class
