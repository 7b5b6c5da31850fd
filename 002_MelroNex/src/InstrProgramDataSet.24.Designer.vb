Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLinearizeBRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut02Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut02Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut03Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut03Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut03Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut03Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut04Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut04Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut04Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut04Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut05Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut05Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut05Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut05Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut06Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut06Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut06Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut06Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut07Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut07Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut07Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut07Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut08Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut08Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut08Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut08Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut09Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut09Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut09Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut09Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut10Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut10Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut11Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut11Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut12Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut12Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut13Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut13Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut14Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut14Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_CoordinateOut15Null() As Boolean
            Return Me.IsNull(Me.tableCLinearizeB.m_CoordinateOut15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_CoordinateOut15Null()
            Me(Me.tableCLinearizeB.m_CoordinateOut15Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CModInstrRow
        Inherits Global.System.Data.DataRow
        
        Private tableCModInstr As CModInstrDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCModInstr = CType(Me.Table,CModInstrDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCModInstr.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCModInstr.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CModInstr' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_NomeProgramma() As String
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.m_NomeProgrammaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_NomeProgramma' nella tabella 'CModInstr' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.m_NomeProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_SlotA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.m_SlotAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_SlotA' nella tabella 'CModInstr' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.m_SlotAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_SlotB() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.m_SlotBColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_SlotB' nella tabella 'CModInstr' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.m_SlotBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_SlotC() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.m_SlotCColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_SlotC' nella tabella 'CModInstr' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.m_SlotCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_SlotD() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.m_SlotDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_SlotD' nella tabella 'CModInstr' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.m_SlotDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_ModelloStrumento() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCModInstr.m_ModelloStrumentoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_ModelloStrumento' nella tabella 'CModInstr' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCModInstr.m_ModelloStrumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCModInstr")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCModInstr"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCModInstr.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_NomeProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.m_NomeProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_NomeProgrammaNull()
            Me(Me.tableCModInstr.m_NomeProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_SlotANull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.m_SlotAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_SlotANull()
            Me(Me.tableCModInstr.m_SlotAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_SlotBNull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.m_SlotBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_SlotBNull()
            Me(Me.tableCModInstr.m_SlotBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_SlotCNull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.m_SlotCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_SlotCNull()
            Me(Me.tableCModInstr.m_SlotCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_SlotDNull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.m_SlotDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_SlotDNull()
            Me(Me.tableCModInstr.m_SlotDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ModelloStrumentoNull() As Boolean
            Return Me.IsNull(Me.tableCModInstr.m_ModelloStrumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ModelloStrumentoNull()
            Me(Me.tableCModInstr.m_ModelloStrumentoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CRangeLSXHSXRow
        Inherits Global.System.Data.DataRow
        
        Private tableCRangeLSXHSX As CRangeLSXHSXDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCRangeLSXHSX = CType(Me.Table,CRangeLSXHSXDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCRangeLSXHSX.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSXHSX.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CRangeLSXHSX' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Range() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSXHSX.m_RangeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Range' nella tabella 'CRangeLSXHSX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.m_RangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MeasureType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSXHSX.m_MeasureTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_MeasureType' nella tabella 'CRangeLSXHSX' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.m_MeasureTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_IntegrationTime() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSXHSX.m_IntegrationTimeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_IntegrationTime' nella tabella 'CRangeLSXHSX' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.m_IntegrationTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_IntTime() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSXHSX.m_IntTimeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_IntTime' nella tabella 'CRangeLSXHSX' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.m_IntTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_DigitalInFunction() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSXHSX.m_DigitalInFunctionColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_DigitalInFunction' nella tabella 'CRangeLSXHSX' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSXHSX.m_DigitalInFunctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterProgrammiRow() As CounterProgrammiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("CounterProgrammiCRangeLSXHSX")),CounterProgrammiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("CounterProgrammiCRangeLSXHSX"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSXHSX.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableCRangeLSXHSX.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_RangeNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSXHSX.m_RangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_RangeNull()
            Me(Me.tableCRangeLSXHSX.m_RangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_MeasureTypeNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSXHSX.m_MeasureTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_MeasureTypeNull()
            Me(Me.tableCRangeLSXHSX.m_MeasureTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_IntegrationTimeNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSXHSX.m_IntegrationTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_IntegrationTimeNull()
            Me(Me.tableCRangeLSXHSX.m_IntegrationTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_IntTimeNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSXHSX.m_IntTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_IntTimeNull()
            Me(Me.tableCRangeLSXHSX.m_IntTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_DigitalInFunctionNull() As Boolean
            Return Me.IsNull(Me.tableCRangeLSXHSX.m_DigitalInFunctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_DigitalInFunctionNull()
            Me(Me.tableCRangeLSXHSX.m_DigitalInFunctionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CRangeLSYRow
        Inherits Global.System.Data.DataRow
        
        Private tableCRangeLSY As CRangeLSYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCRangeLSY = CType(Me.Table,CRangeLSYDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCRangeLSY.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCRangeLSY.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDProgramma' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_RangeMasterLSY() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_RangeMasterLSYColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_RangeMasterLSY' nella tabella 'CRangeLSY' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_RangeMasterLSYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Input1C() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_Input1CColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Input1C' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_Input1CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Input2C() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_Input2CColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Input2C' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_Input2CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Input3C() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_Input3CColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Input3C' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_Input3CColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Input1D() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_Input1DColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Input1D' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_Input1DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Input2D() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_Input2DColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Input2D' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_Input2DColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Input3D() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCRangeLSY.m_Input3DColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'm_Input3D' nella tabella 'CRangeLSY' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCRangeLSY.m_Input3DColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
