Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CInOutScaleDataTable
        Inherits Global.System.Data.TypedTableBase(Of CInOutScaleRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CInOutScaleRow
            Get
                Return CType(Me.Rows(index),CInOutScaleRow)
            End Get
        End Property
        
        Public Event CInOutScaleRowChanging As CInOutScaleRowChangeEventHandler
        
        Public Event CInOutScaleRowChanged As CInOutScaleRowChangeEventHandler
        
        Public Event CInOutScaleRowDeleting As CInOutScaleRowChangeEventHandler
        
        Public Event CInOutScaleRowDeleted As CInOutScaleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCInOutScaleRow(ByVal row As CInOutScaleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCInOutScaleRow(ByVal parentCounterProgrammiRowByCounterProgrammiCInOutScale As CounterProgrammiRow, ByVal m_ElectricDigitalPoint As Integer, ByVal m_MinElectricScale As Integer, ByVal m_MaxElectricScale As Integer, ByVal m_MeasureDigitalPoint As Integer, ByVal m_MinMeasureScale As Integer, ByVal m_MaxMeasureScale As Integer, ByVal m_Linearizzazione As Short) As CInOutScaleRow
            Dim rowCInOutScaleRow As CInOutScaleRow = CType(Me.NewRow,CInOutScaleRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_ElectricDigitalPoint, m_MinElectricScale, m_MaxElectricScale, m_MeasureDigitalPoint, m_MinMeasureScale, m_MaxMeasureScale, m_Linearizzazione}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCInOutScale) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCInOutScale(0)
            End If
            rowCInOutScaleRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCInOutScaleRow)
            Return rowCInOutScaleRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CInOutScaleRow
            Return CType(Me.Rows.Find(New Object() {ID}),CInOutScaleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CInOutScaleDataTable = CType(MyBase.Clone,CInOutScaleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CInOutScaleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_ElectricDigitalPoint = MyBase.Columns("m_ElectricDigitalPoint")
            Me.columnm_MinElectricScale = MyBase.Columns("m_MinElectricScale")
            Me.columnm_MaxElectricScale = MyBase.Columns("m_MaxElectricScale")
            Me.columnm_MeasureDigitalPoint = MyBase.Columns("m_MeasureDigitalPoint")
            Me.columnm_MinMeasureScale = MyBase.Columns("m_MinMeasureScale")
            Me.columnm_MaxMeasureScale = MyBase.Columns("m_MaxMeasureScale")
            Me.columnm_Linearizzazione = MyBase.Columns("m_Linearizzazione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_ElectricDigitalPoint = New Global.System.Data.DataColumn("m_ElectricDigitalPoint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_ElectricDigitalPoint)
            Me.columnm_MinElectricScale = New Global.System.Data.DataColumn("m_MinElectricScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MinElectricScale)
            Me.columnm_MaxElectricScale = New Global.System.Data.DataColumn("m_MaxElectricScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MaxElectricScale)
            Me.columnm_MeasureDigitalPoint = New Global.System.Data.DataColumn("m_MeasureDigitalPoint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MeasureDigitalPoint)
            Me.columnm_MinMeasureScale = New Global.System.Data.DataColumn("m_MinMeasureScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MinMeasureScale)
            Me.columnm_MaxMeasureScale = New Global.System.Data.DataColumn("m_MaxMeasureScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MaxMeasureScale)
            Me.columnm_Linearizzazione = New Global.System.Data.DataColumn("m_Linearizzazione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Linearizzazione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCInOutScaleRow() As CInOutScaleRow
            Return CType(Me.NewRow,CInOutScaleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CInOutScaleRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CInOutScaleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CInOutScaleRowChangedEvent) Is Nothing) Then
                RaiseEvent CInOutScaleRowChanged(Me, New CInOutScaleRowChangeEvent(CType(e.Row,CInOutScaleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CInOutScaleRowChangingEvent) Is Nothing) Then
                RaiseEvent CInOutScaleRowChanging(Me, New CInOutScaleRowChangeEvent(CType(e.Row,CInOutScaleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CInOutScaleRowDeletedEvent) Is Nothing) Then
                RaiseEvent CInOutScaleRowDeleted(Me, New CInOutScaleRowChangeEvent(CType(e.Row,CInOutScaleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CInOutScaleRowDeletingEvent) Is Nothing) Then
                RaiseEvent CInOutScaleRowDeleting(Me, New CInOutScaleRowChangeEvent(CType(e.Row,CInOutScaleRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCInOutScaleRow(ByVal row As CInOutScaleRow)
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
            attribute2.FixedValue = "CInOutScaleDataTable"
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
    Partial Public Class CInOutScaleBDataTable
        Inherits Global.System.Data.TypedTableBase(Of CInOutScaleBRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_ElectricDigitalPoint As Global.System.Data.DataColumn
        
        Private columnm_MinElectricScale As Global.System.Data.DataColumn
        
        Private columnm_MaxElectricScale As Global.System.Data.DataColumn
        
        Private columnm_MeasureDigitalPoint As Global.System.Data.DataColumn
        
        Private columnm_MinMeasureScale As Global.System.Data.DataColumn
        
        Private columnm_MaxMeasureScale As Global.System.Data.DataColumn
        
        Private columnm_Linearizzazione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CInOutScaleB"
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
        Public ReadOnly Property m_ElectricDigitalPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_ElectricDigitalPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MinElectricScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MinElectricScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MaxElectricScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MaxElectricScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MeasureDigitalPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MeasureDigitalPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MinMeasureScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MinMeasureScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MaxMeasureScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MaxMeasureScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_LinearizzazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Linearizzazione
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CInOutScaleBRow
            Get
                Return CType(Me.Rows(index),CInOutScaleBRow)
            End Get
        End Property
        
        Public Event CInOutScaleBRowChanging As CInOutScaleBRowChangeEventHandler
        
        Public Event CInOutScaleBRowChanged As CInOutScaleBRowChangeEventHandler
        
        Public Event CInOutScaleBRowDeleting As CInOutScaleBRowChangeEventHandler
        
        Public Event CInOutScaleBRowDeleted As CInOutScaleBRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCInOutScaleBRow(ByVal row As CInOutScaleBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCInOutScaleBRow( _
                    ByVal parentCounterProgrammiRowByCounterProgrammiCInOutScaleB As CounterProgrammiRow,  _
                    ByVal m_ElectricDigitalPoint As Integer,  _
                    ByVal m_MinElectricScale As Integer,  _
                    ByVal m_MaxElectricScale As Integer,  _
                    ByVal m_MeasureDigitalPoint As Integer,  _
                    ByVal m_MinMeasureScale As Integer,  _
                    ByVal m_MaxMeasureScale As Integer,  _
                    ByVal m_Linearizzazione As Short) As CInOutScaleBRow
            Dim rowCInOutScaleBRow As CInOutScaleBRow = CType(Me.NewRow,CInOutScaleBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_ElectricDigitalPoint, m_MinElectricScale, m_MaxElectricScale, m_MeasureDigitalPoint, m_MinMeasureScale, m_MaxMeasureScale, m_Linearizzazione}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCInOutScaleB) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCInOutScaleB(0)
            End If
            rowCInOutScaleBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCInOutScaleBRow)
            Return rowCInOutScaleBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CInOutScaleBRow
            Return CType(Me.Rows.Find(New Object() {ID}),CInOutScaleBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CInOutScaleBDataTable = CType(MyBase.Clone,CInOutScaleBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CInOutScaleBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_ElectricDigitalPoint = MyBase.Columns("m_ElectricDigitalPoint")
            Me.columnm_MinElectricScale = MyBase.Columns("m_MinElectricScale")
            Me.columnm_MaxElectricScale = MyBase.Columns("m_MaxElectricScale")
            Me.columnm_MeasureDigitalPoint = MyBase.Columns("m_MeasureDigitalPoint")
            Me.columnm_MinMeasureScale = MyBase.Columns("m_MinMeasureScale")
            Me.columnm_MaxMeasureScale = MyBase.Columns("m_MaxMeasureScale")
            Me.columnm_Linearizzazione = MyBase.Columns("m_Linearizzazione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_ElectricDigitalPoint = New Global.System.Data.DataColumn("m_ElectricDigitalPoint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_ElectricDigitalPoint)
            Me.columnm_MinElectricScale = New Global.System.Data.DataColumn("m_MinElectricScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MinElectricScale)
            Me.columnm_MaxElectricScale = New Global.System.Data.DataColumn("m_MaxElectricScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MaxElectricScale)
            Me.columnm_MeasureDigitalPoint = New Global.System.Data.DataColumn("m_MeasureDigitalPoint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MeasureDigitalPoint)
            Me.columnm_MinMeasureScale = New Global.System.Data.DataColumn("m_MinMeasureScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MinMeasureScale)
            Me.columnm_MaxMeasureScale = New Global.System.Data.DataColumn("m_MaxMeasureScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MaxMeasureScale)
            Me.columnm_Linearizzazione = New Global.System.Data.DataColumn("m_Linearizzazione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Linearizzazione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCInOutScaleBRow() As CInOutScaleBRow
            Return CType(Me.NewRow,CInOutScaleBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CInOutScaleBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CInOutScaleBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CInOutScaleBRowChangedEvent) Is Nothing) Then
                RaiseEvent CInOutScaleBRowChanged(Me, New CInOutScaleBRowChangeEvent(CType(e.Row,CInOutScaleBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CInOutScaleBRowChangingEvent) Is Nothing) Then
                RaiseEvent CInOutScaleBRowChanging(Me, New CInOutScaleBRowChangeEvent(CType(e.Row,CInOutScaleBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CInOutScaleBRowDeletedEvent) Is Nothing) Then
                RaiseEvent CInOutScaleBRowDeleted(Me, New CInOutScaleBRowChangeEvent(CType(e.Row,CInOutScaleBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CInOutScaleBRowDeletingEvent) Is Nothing) Then
                RaiseEvent CInOutScaleBRowDeleting(Me, New CInOutScaleBRowChangeEvent(CType(e.Row,CInOutScaleBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCInOutScaleBRow(ByVal row As CInOutScaleBRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
