Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLinearizeBDataTable
        Inherits Global.System.Data.TypedTableBase(Of CLinearizeBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCLinearizeBRow(ByVal parentCounterProgrammiRowByCounterProgrammiCLinearizeB As CounterProgrammiRow, ByVal m_NumSpezzate As Short, ByVal m_CoordinateIn00 As Integer, ByVal m_CoordinateIn01 As Integer, ByVal m_CoordinateIn02 As Integer, ByVal m_CoordinateIn03 As Integer, ByVal m_CoordinateIn04 As Integer, ByVal m_CoordinateIn05 As Integer, ByVal m_CoordinateIn06 As Integer, ByVal m_CoordinateIn07 As Integer, ByVal m_CoordinateIn08 As Integer, ByVal m_CoordinateIn09 As Integer, ByVal m_CoordinateIn10 As Integer, ByVal m_CoordinateIn11 As Integer, ByVal m_CoordinateIn12 As Integer, ByVal m_CoordinateIn13 As Integer, ByVal m_CoordinateIn14 As Integer, ByVal m_CoordinateIn15 As Integer, ByVal m_CoordinateOut00 As Integer, ByVal m_CoordinateOut01 As Integer, ByVal m_CoordinateOut02 As Integer, ByVal m_CoordinateOut03 As Integer, ByVal m_CoordinateOut04 As Integer, ByVal m_CoordinateOut05 As Integer, ByVal m_CoordinateOut06 As Integer, ByVal m_CoordinateOut07 As Integer, ByVal m_CoordinateOut08 As Integer, ByVal m_CoordinateOut09 As Integer, ByVal m_CoordinateOut10 As Integer, ByVal m_CoordinateOut11 As Integer, ByVal m_CoordinateOut12 As Integer, ByVal m_CoordinateOut13 As Integer, ByVal m_CoordinateOut14 As Integer, ByVal m_CoordinateOut15 As Integer) As CLinearizeBRow
            Dim rowCLinearizeBRow As CLinearizeBRow = CType(Me.NewRow,CLinearizeBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_NumSpezzate, m_CoordinateIn00, m_CoordinateIn01, m_CoordinateIn02, m_CoordinateIn03, m_CoordinateIn04, m_CoordinateIn05, m_CoordinateIn06, m_CoordinateIn07, m_CoordinateIn08, m_CoordinateIn09, m_CoordinateIn10, m_CoordinateIn11, m_CoordinateIn12, m_CoordinateIn13, m_CoordinateIn14, m_CoordinateIn15, m_CoordinateOut00, m_CoordinateOut01, m_CoordinateOut02, m_CoordinateOut03, m_CoordinateOut04, m_CoordinateOut05, m_CoordinateOut06, m_CoordinateOut07, m_CoordinateOut08, m_CoordinateOut09, m_CoordinateOut10, m_CoordinateOut11, m_CoordinateOut12, m_CoordinateOut13, m_CoordinateOut14, m_CoordinateOut15}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCLinearizeB) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCLinearizeB(0)
            End If
            rowCLinearizeBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCLinearizeBRow)
            Return rowCLinearizeBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CLinearizeBRow
            Return CType(Me.Rows.Find(New Object() {ID}),CLinearizeBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CLinearizeBDataTable = CType(MyBase.Clone,CLinearizeBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CLinearizeBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_NumSpezzate = MyBase.Columns("m_NumSpezzate")
            Me.columnm_CoordinateIn00 = MyBase.Columns("m_CoordinateIn00")
            Me.columnm_CoordinateIn01 = MyBase.Columns("m_CoordinateIn01")
            Me.columnm_CoordinateIn02 = MyBase.Columns("m_CoordinateIn02")
            Me.columnm_CoordinateIn03 = MyBase.Columns("m_CoordinateIn03")
            Me.columnm_CoordinateIn04 = MyBase.Columns("m_CoordinateIn04")
            Me.columnm_CoordinateIn05 = MyBase.Columns("m_CoordinateIn05")
            Me.columnm_CoordinateIn06 = MyBase.Columns("m_CoordinateIn06")
            Me.columnm_CoordinateIn07 = MyBase.Columns("m_CoordinateIn07")
            Me.columnm_CoordinateIn08 = MyBase.Columns("m_CoordinateIn08")
            Me.columnm_CoordinateIn09 = MyBase.Columns("m_CoordinateIn09")
            Me.columnm_CoordinateIn10 = MyBase.Columns("m_CoordinateIn10")
            Me.columnm_CoordinateIn11 = MyBase.Columns("m_CoordinateIn11")
            Me.columnm_CoordinateIn12 = MyBase.Columns("m_CoordinateIn12")
            Me.columnm_CoordinateIn13 = MyBase.Columns("m_CoordinateIn13")
            Me.columnm_CoordinateIn14 = MyBase.Columns("m_CoordinateIn14")
            Me.columnm_CoordinateIn15 = MyBase.Columns("m_CoordinateIn15")
            Me.columnm_CoordinateOut00 = MyBase.Columns("m_CoordinateOut00")
            Me.columnm_CoordinateOut01 = MyBase.Columns("m_CoordinateOut01")
            Me.columnm_CoordinateOut02 = MyBase.Columns("m_CoordinateOut02")
            Me.columnm_CoordinateOut03 = MyBase.Columns("m_CoordinateOut03")
            Me.columnm_CoordinateOut04 = MyBase.Columns("m_CoordinateOut04")
            Me.columnm_CoordinateOut05 = MyBase.Columns("m_CoordinateOut05")
            Me.columnm_CoordinateOut06 = MyBase.Columns("m_CoordinateOut06")
            Me.columnm_CoordinateOut07 = MyBase.Columns("m_CoordinateOut07")
            Me.columnm_CoordinateOut08 = MyBase.Columns("m_CoordinateOut08")
            Me.columnm_CoordinateOut09 = MyBase.Columns("m_CoordinateOut09")
            Me.columnm_CoordinateOut10 = MyBase.Columns("m_CoordinateOut10")
            Me.columnm_CoordinateOut11 = MyBase.Columns("m_CoordinateOut11")
            Me.columnm_CoordinateOut12 = MyBase.Columns("m_CoordinateOut12")
            Me.columnm_CoordinateOut13 = MyBase.Columns("m_CoordinateOut13")
            Me.columnm_CoordinateOut14 = MyBase.Columns("m_CoordinateOut14")
            Me.columnm_CoordinateOut15 = MyBase.Columns("m_CoordinateOut15")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_NumSpezzate = New Global.System.Data.DataColumn("m_NumSpezzate", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_NumSpezzate)
            Me.columnm_CoordinateIn00 = New Global.System.Data.DataColumn("m_CoordinateIn00", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn00)
            Me.columnm_CoordinateIn01 = New Global.System.Data.DataColumn("m_CoordinateIn01", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn01)
            Me.columnm_CoordinateIn02 = New Global.System.Data.DataColumn("m_CoordinateIn02", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn02)
            Me.columnm_CoordinateIn03 = New Global.System.Data.DataColumn("m_CoordinateIn03", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn03)
            Me.columnm_CoordinateIn04 = New Global.System.Data.DataColumn("m_CoordinateIn04", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn04)
            Me.columnm_CoordinateIn05 = New Global.System.Data.DataColumn("m_CoordinateIn05", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn05)
            Me.columnm_CoordinateIn06 = New Global.System.Data.DataColumn("m_CoordinateIn06", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn06)
            Me.columnm_CoordinateIn07 = New Global.System.Data.DataColumn("m_CoordinateIn07", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn07)
            Me.columnm_CoordinateIn08 = New Global.System.Data.DataColumn("m_CoordinateIn08", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn08)
            Me.columnm_CoordinateIn09 = New Global.System.Data.DataColumn("m_CoordinateIn09", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn09)
            Me.columnm_CoordinateIn10 = New Global.System.Data.DataColumn("m_CoordinateIn10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn10)
            Me.columnm_CoordinateIn11 = New Global.System.Data.DataColumn("m_CoordinateIn11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn11)
            Me.columnm_CoordinateIn12 = New Global.System.Data.DataColumn("m_CoordinateIn12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn12)
            Me.columnm_CoordinateIn13 = New Global.System.Data.DataColumn("m_CoordinateIn13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn13)
            Me.columnm_CoordinateIn14 = New Global.System.Data.DataColumn("m_CoordinateIn14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn14)
            Me.columnm_CoordinateIn15 = New Global.System.Data.DataColumn("m_CoordinateIn15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateIn15)
            Me.columnm_CoordinateOut00 = New Global.System.Data.DataColumn("m_CoordinateOut00", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut00)
            Me.columnm_CoordinateOut01 = New Global.System.Data.DataColumn("m_CoordinateOut01", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut01)
            Me.columnm_CoordinateOut02 = New Global.System.Data.DataColumn("m_CoordinateOut02", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut02)
            Me.columnm_CoordinateOut03 = New Global.System.Data.DataColumn("m_CoordinateOut03", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut03)
            Me.columnm_CoordinateOut04 = New Global.System.Data.DataColumn("m_CoordinateOut04", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut04)
            Me.columnm_CoordinateOut05 = New Global.System.Data.DataColumn("m_CoordinateOut05", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut05)
            Me.columnm_CoordinateOut06 = New Global.System.Data.DataColumn("m_CoordinateOut06", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut06)
            Me.columnm_CoordinateOut07 = New Global.System.Data.DataColumn("m_CoordinateOut07", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut07)
            Me.columnm_CoordinateOut08 = New Global.System.Data.DataColumn("m_CoordinateOut08", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut08)
            Me.columnm_CoordinateOut09 = New Global.System.Data.DataColumn("m_CoordinateOut09", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut09)
            Me.columnm_CoordinateOut10 = New Global.System.Data.DataColumn("m_CoordinateOut10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut10)
            Me.columnm_CoordinateOut11 = New Global.System.Data.DataColumn("m_CoordinateOut11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut11)
            Me.columnm_CoordinateOut12 = New Global.System.Data.DataColumn("m_CoordinateOut12", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut12)
            Me.columnm_CoordinateOut13 = New Global.System.Data.DataColumn("m_CoordinateOut13", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut13)
            Me.columnm_CoordinateOut14 = New Global.System.Data.DataColumn("m_CoordinateOut14", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut14)
            Me.columnm_CoordinateOut15 = New Global.System.Data.DataColumn("m_CoordinateOut15", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_CoordinateOut15)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCLinearizeBRow() As CLinearizeBRow
            Return CType(Me.NewRow,CLinearizeBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CLinearizeBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CLinearizeBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CLinearizeBRowChanged(Me, New CLinearizeBRowChangeEvent(CType(e.Row,CLinearizeBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CLinearizeBRowChanging(Me, New CLinearizeBRowChangeEvent(CType(e.Row,CLinearizeBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CLinearizeBRowDeleted(Me, New CLinearizeBRowChangeEvent(CType(e.Row,CLinearizeBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CLinearizeBRowDeleting(Me, New CLinearizeBRowChangeEvent(CType(e.Row,CLinearizeBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCLinearizeBRow(ByVal row As CLinearizeBRow)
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
            attribute2.FixedValue = "CLinearizeBDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CModInstrDataTable
        Inherits Global.System.Data.TypedTableBase(Of CModInstrRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_NomeProgramma As Global.System.Data.DataColumn
        
        Private columnm_SlotA As Global.System.Data.DataColumn
        
        Private columnm_SlotB As Global.System.Data.DataColumn
        
        Private columnm_SlotC As Global.System.Data.DataColumn
        
        Private columnm_SlotD As Global.System.Data.DataColumn
        
        Private columnm_ModelloStrumento As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CModInstr"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDProgrammaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDProgramma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_NomeProgrammaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_NomeProgramma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_SlotAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_SlotA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_SlotBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_SlotB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_SlotCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_SlotC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_SlotDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_SlotD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_ModelloStrumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_ModelloStrumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CModInstrRow
            Get
                Return CType(Me.Rows(index),CModInstrRow)
            End Get
        End Property
        
        Public Event CModInstrRowChanging As CModInstrRowChangeEventHandler
        
        Public Event CModInstrRowChanged As CModInstrRowChangeEventHandler
        
        Public Event CModInstrRowDeleting As CModInstrRowChangeEventHandler
        
        Public Event CModInstrRowDeleted As CModInstrRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCModInstrRow(ByVal row As CModInstrRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCModInstrRow(ByVal parentCounterProgrammiRowByCounterProgrammiCModInstr As CounterProgrammiRow, ByVal m_NomeProgramma As String, ByVal m_SlotA As Short, ByVal m_SlotB As Short, ByVal m_SlotC As Short, ByVal m_SlotD As Short, ByVal m_ModelloStrumento As Short) As CModInstrRow
            Dim rowCModInstrRow As CModInstrRow = CType(Me.NewRow,CModInstrRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_NomeProgramma, m_SlotA, m_SlotB, m_SlotC, m_SlotD, m_ModelloStrumento}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCModInstr) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCModInstr(0)
            End If
            rowCModInstrRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCModInstrRow)
            Return rowCModInstrRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CModInstrRow
            Return CType(Me.Rows.Find(New Object() {ID}),CModInstrRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CModInstrDataTable = CType(MyBase.Clone,CModInstrDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CModInstrDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_NomeProgramma = MyBase.Columns("m_NomeProgramma")
            Me.columnm_SlotA = MyBase.Columns("m_SlotA")
            Me.columnm_SlotB = MyBase.Columns("m_SlotB")
            Me.columnm_SlotC = MyBase.Columns("m_SlotC")
            Me.columnm_SlotD = MyBase.Columns("m_SlotD")
            Me.columnm_ModelloStrumento = MyBase.Columns("m_ModelloStrumento")
        End Sub
        
    End Class
    
End Class
