Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class CSerialCommDataTable
        Inherits Global.System.Data.TypedTableBase(Of CSerialCommRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CSerialCommRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CSerialCommRowChangedEvent) Is Nothing) Then
                RaiseEvent CSerialCommRowChanged(Me, New CSerialCommRowChangeEvent(CType(e.Row,CSerialCommRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CSerialCommRowChangingEvent) Is Nothing) Then
                RaiseEvent CSerialCommRowChanging(Me, New CSerialCommRowChangeEvent(CType(e.Row,CSerialCommRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CSerialCommRowDeletedEvent) Is Nothing) Then
                RaiseEvent CSerialCommRowDeleted(Me, New CSerialCommRowChangeEvent(CType(e.Row,CSerialCommRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CSerialCommRowDeletingEvent) Is Nothing) Then
                RaiseEvent CSerialCommRowDeleting(Me, New CSerialCommRowChangeEvent(CType(e.Row,CSerialCommRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCSerialCommRow(ByVal row As CSerialCommRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As InstrProgramDataSet = New InstrProgramDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CSerialCommDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CompatibilityControlRow
        Inherits Global.System.Data.DataRow
        
        Private tableCompatibilityControl As CompatibilityControlDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompatibilityControl = CType(Me.Table,CompatibilityControlDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCompatibilityControl.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCompatibilityControl.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_VersionMyDB() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCompatibilityControl.m_VersionMyDBColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_VersionMyDB' nella tabella 'CompatibilityControl' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompatibilityControl.m_VersionMyDBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_ValidVersionSW() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCompatibilityControl.m_ValidVersionSWColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_ValidVersionSW' nella tabella 'CompatibilityControl' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompatibilityControl.m_ValidVersionSWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Reserved1() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompatibilityControl.m_Reserved1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_Reserved1' nella tabella 'CompatibilityControl' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompatibilityControl.m_Reserved1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Reserved2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCompatibilityControl.m_Reserved2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_Reserved2' nella tabella 'CompatibilityControl' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompatibilityControl.m_Reserved2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Reserved3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCompatibilityControl.m_Reserved3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_Reserved3' nella tabella 'CompatibilityControl' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompatibilityControl.m_Reserved3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Reserved4() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCompatibilityControl.m_Reserved4Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_Reserved4' nella tabella 'CompatibilityControl' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompatibilityControl.m_Reserved4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_VersionMyDBNull() As Boolean
            Return Me.IsNull(Me.tableCompatibilityControl.m_VersionMyDBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_VersionMyDBNull()
            Me(Me.tableCompatibilityControl.m_VersionMyDBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_ValidVersionSWNull() As Boolean
            Return Me.IsNull(Me.tableCompatibilityControl.m_ValidVersionSWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_ValidVersionSWNull()
            Me(Me.tableCompatibilityControl.m_ValidVersionSWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_Reserved1Null() As Boolean
            Return Me.IsNull(Me.tableCompatibilityControl.m_Reserved1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_Reserved1Null()
            Me(Me.tableCompatibilityControl.m_Reserved1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_Reserved2Null() As Boolean
            Return Me.IsNull(Me.tableCompatibilityControl.m_Reserved2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_Reserved2Null()
            Me(Me.tableCompatibilityControl.m_Reserved2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_Reserved3Null() As Boolean
            Return Me.IsNull(Me.tableCompatibilityControl.m_Reserved3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_Reserved3Null()
            Me(Me.tableCompatibilityControl.m_Reserved3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_Reserved4Null() As Boolean
            Return Me.IsNull(Me.tableCompatibilityControl.m_Reserved4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_Reserved4Null()
            Me(Me.tableCompatibilityControl.m_Reserved4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CounterProgrammiRow
        Inherits Global.System.Data.DataRow
        
        Private tableCounterProgrammi As CounterProgrammiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCounterProgrammi = CType(Me.Table,CounterProgrammiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Return CType(Me(Me.tableCounterProgrammi.IDProgrammaColumn),Integer)
            End Get
            Set
                Me(Me.tableCounterProgrammi.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Valore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCounterProgrammi.ValoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'Valore' nella tabella 'CounterProgrammi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCounterProgrammi.ValoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValoreNull() As Boolean
            Return Me.IsNull(Me.tableCounterProgrammi.ValoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValoreNull()
            Me(Me.tableCounterProgrammi.ValoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCAlarm1Rows() As CAlarm1Row()
            If (Me.Table.ChildRelations("CounterProgrammiCAlarm1") Is Nothing) Then
                Return New CAlarm1Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCAlarm1")),CAlarm1Row())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCAlarm2Rows() As CAlarm2Row()
            If (Me.Table.ChildRelations("CounterProgrammiCAlarm2") Is Nothing) Then
                Return New CAlarm2Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCAlarm2")),CAlarm2Row())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCAlarm3Rows() As CAlarm3Row()
            If (Me.Table.ChildRelations("CounterProgrammiCAlarm3") Is Nothing) Then
                Return New CAlarm3Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCAlarm3")),CAlarm3Row())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCAlarm4Rows() As CAlarm4Row()
            If (Me.Table.ChildRelations("CounterProgrammiCAlarm4") Is Nothing) Then
                Return New CAlarm4Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCAlarm4")),CAlarm4Row())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCAnalogOutRows() As CAnalogOutRow()
            If (Me.Table.ChildRelations("CounterProgrammiCAnalogOut") Is Nothing) Then
                Return New CAnalogOutRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCAnalogOut")),CAnalogOutRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCCounterABRows() As CCounterABRow()
            If (Me.Table.ChildRelations("CounterProgrammiCCounterAB") Is Nothing) Then
                Return New CCounterABRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCCounterAB")),CCounterABRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCDisplayRows() As CDisplayRow()
            If (Me.Table.ChildRelations("CounterProgrammiCDisplay") Is Nothing) Then
                Return New CDisplayRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCDisplay")),CDisplayRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCFiltroDigitaleRows() As CFiltroDigitaleRow()
            If (Me.Table.ChildRelations("CounterProgrammiCFiltroDigitale") Is Nothing) Then
                Return New CFiltroDigitaleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCFiltroDigitale")),CFiltroDigitaleRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCInOutScaleRows() As CInOutScaleRow()
            If (Me.Table.ChildRelations("CounterProgrammiCInOutScale") Is Nothing) Then
                Return New CInOutScaleRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCInOutScale")),CInOutScaleRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCInOutScaleBRows() As CInOutScaleBRow()
            If (Me.Table.ChildRelations("CounterProgrammiCInOutScaleB") Is Nothing) Then
                Return New CInOutScaleBRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCInOutScaleB")),CInOutScaleBRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCLinearizeRows() As CLinearizeRow()
            If (Me.Table.ChildRelations("CounterProgrammiCLinearize") Is Nothing) Then
                Return New CLinearizeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCLinearize")),CLinearizeRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCLinearizeBRows() As CLinearizeBRow()
            If (Me.Table.ChildRelations("CounterProgrammiCLinearizeB") Is Nothing) Then
                Return New CLinearizeBRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCLinearizeB")),CLinearizeBRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCModInstrRows() As CModInstrRow()
            If (Me.Table.ChildRelations("CounterProgrammiCModInstr") Is Nothing) Then
                Return New CModInstrRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCModInstr")),CModInstrRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCRangeLSXHSXRows() As CRangeLSXHSXRow()
            If (Me.Table.ChildRelations("CounterProgrammiCRangeLSXHSX") Is Nothing) Then
                Return New CRangeLSXHSXRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCRangeLSXHSX")),CRangeLSXHSXRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCRangeLSYRows() As CRangeLSYRow()
            If (Me.Table.ChildRelations("CounterProgrammiCRangeLSY") Is Nothing) Then
                Return New CRangeLSYRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCRangeLSY")),CRangeLSYRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCRangeTF12Rows() As CRangeTF12Row()
            If (Me.Table.ChildRelations("CounterProgrammiCRangeTF12") Is Nothing) Then
                Return New CRangeTF12Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCRangeTF12")),CRangeTF12Row())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCRangeTRXRows() As CRangeTRXRow()
            If (Me.Table.ChildRelations("CounterProgrammiCRangeTRX") Is Nothing) Then
                Return New CRangeTRXRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCRangeTRX")),CRangeTRXRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCSerialCommRows() As CSerialCommRow()
            If (Me.Table.ChildRelations("CounterProgrammiCSerialComm") Is Nothing) Then
                Return New CSerialCommRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("CounterProgrammiCSerialComm")),CSerialCommRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProgrammiRow
        Inherits Global.System.Data.DataRow
        
        Private tableProgrammi As ProgrammiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProgrammi = CType(Me.Table,ProgrammiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_NomeProgramma() As String
            Get
                Try 
                    Return CType(Me(Me.tableProgrammi.m_NomeProgrammaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_NomeProgramma' nella tabella 'Programmi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProgrammi.m_NomeProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProgrammi.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'IDProgramma' nella tabella 'Programmi' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProgrammi.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ism_NomeProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableProgrammi.m_NomeProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setm_NomeProgrammaNull()
            Me(Me.tableProgrammi.m_NomeProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDProgrammaNull() As Boolean
            Return Me.IsNull(Me.tableProgrammi.IDProgrammaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDProgrammaNull()
            Me(Me.tableProgrammi.IDProgrammaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CAlarm1Row
        Inherits Global.System.Data.DataRow
        
        Private tableCAlarm1 As CAlarm1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCAlarm1 = CType(Me.Table,CAlarm1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableCAlarm1.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableCAlarm1.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDProgramma() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.IDProgrammaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'IDProgramma' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.IDProgrammaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_Channel() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_ChannelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_Channel' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_ChannelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MinAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_MinAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_MinAlarmScale' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_MinAlarmScaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property m_MaxAlarmScale() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCAlarm1.m_MaxAlarmScaleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore tortalor colonna 'm_MaxAlarmScale' nella tabella 'CAlarm1' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCAlarm1.m_MaxAlarmScaleColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
