Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CRangeLSYDataTable
        Inherits Global.System.Data.TypedTableBase(Of CRangeLSYRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CRangeLSYRow
            Get
                Return CType(Me.Rows(index),CRangeLSYRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCRangeLSYRow(ByVal row As CRangeLSYRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCRangeLSYRow(ByVal parentCounterProgrammiRowByCounterProgrammiCRangeLSY As CounterProgrammiRow, ByVal m_RangeMasterLSY As Short, ByVal m_Input1C As Short, ByVal m_Input2C As Short, ByVal m_Input3C As Short, ByVal m_Input1D As Short, ByVal m_Input2D As Short, ByVal m_Input3D As Short) As CRangeLSYRow
            Dim rowCRangeLSYRow As CRangeLSYRow = CType(Me.NewRow,CRangeLSYRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_RangeMasterLSY, m_Input1C, m_Input2C, m_Input3C, m_Input1D, m_Input2D, m_Input3D}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCRangeLSY) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCRangeLSY(0)
            End If
            rowCRangeLSYRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCRangeLSYRow)
            Return rowCRangeLSYRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CRangeLSYRow
            Return CType(Me.Rows.Find(New Object() {ID}),CRangeLSYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CRangeLSYDataTable = CType(MyBase.Clone,CRangeLSYDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CRangeLSYDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_RangeMasterLSY = MyBase.Columns("m_RangeMasterLSY")
            Me.columnm_Input1C = MyBase.Columns("m_Input1C")
            Me.columnm_Input2C = MyBase.Columns("m_Input2C")
            Me.columnm_Input3C = MyBase.Columns("m_Input3C")
            Me.columnm_Input1D = MyBase.Columns("m_Input1D")
            Me.columnm_Input2D = MyBase.Columns("m_Input2D")
            Me.columnm_Input3D = MyBase.Columns("m_Input3D")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_RangeMasterLSY = New Global.System.Data.DataColumn("m_RangeMasterLSY", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_RangeMasterLSY)
            Me.columnm_Input1C = New Global.System.Data.DataColumn("m_Input1C", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Input1C)
            Me.columnm_Input2C = New Global.System.Data.DataColumn("m_Input2C", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Input2C)
            Me.columnm_Input3C = New Global.System.Data.DataColumn("m_Input3C", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Input3C)
            Me.columnm_Input1D = New Global.System.Data.DataColumn("m_Input1D", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Input1D)
            Me.columnm_Input2D = New Global.System.Data.DataColumn("m_Input2D", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Input2D)
            Me.columnm_Input3D = New Global.System.Data.DataColumn("m_Input3D", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Input3D)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCRangeLSYRow() As CRangeLSYRow
            Return CType(Me.NewRow,CRangeLSYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CRangeLSYRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CRangeLSYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CRangeLSYRowChangedEvent) Is Nothing) Then
                RaiseEvent CRangeLSYRowChanged(Me, New CRangeLSYRowChangeEvent(CType(e.Row,CRangeLSYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CRangeLSYRowChangingEvent) Is Nothing) Then
                RaiseEvent CRangeLSYRowChanging(Me, New CRangeLSYRowChangeEvent(CType(e.Row,CRangeLSYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CRangeLSYRowDeletedEvent) Is Nothing) Then
                RaiseEvent CRangeLSYRowDeleted(Me, New CRangeLSYRowChangeEvent(CType(e.Row,CRangeLSYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CRangeLSYRowDeletingEvent) Is Nothing) Then
                RaiseEvent CRangeLSYRowDeleting(Me, New CRangeLSYRowChangeEvent(CType(e.Row,CRangeLSYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCRangeLSYRow(ByVal row As CRangeLSYRow)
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
            attribute2.FixedValue = "CRangeLSYDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CRangeTF12DataTable
        Inherits Global.System.Data.TypedTableBase(Of CRangeTF12Row)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_TFxFunction As Global.System.Data.DataColumn
        
        Private columnm_ImpGiroA As Global.System.Data.DataColumn
        
        Private columnm_UnitaIngA As Global.System.Data.DataColumn
        
        Private columnm_ImpGiroB As Global.System.Data.DataColumn
        
        Private columnm_UnitaIngB As Global.System.Data.DataColumn
        
        Private columnm_DigitalInFunction As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CRangeTF12"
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
        Public ReadOnly Property m_TFxFunctionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_TFxFunction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_ImpGiroAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_ImpGiroA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_UnitaIngAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_UnitaIngA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_ImpGiroBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_ImpGiroB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_UnitaIngBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_UnitaIngB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_DigitalInFunctionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_DigitalInFunction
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CRangeTF12Row
            Get
                Return CType(Me.Rows(index),CRangeTF12Row)
            End Get
        End Property
        
        Public Event CRangeTF12RowChanging As CRangeTF12RowChangeEventHandler
        
        Public Event CRangeTF12RowChanged As CRangeTF12RowChangeEventHandler
        
        Public Event CRangeTF12RowDeleting As CRangeTF12RowChangeEventHandler
        
        Public Event CRangeTF12RowDeleted As CRangeTF12RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCRangeTF12Row(ByVal row As CRangeTF12Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCRangeTF12Row(ByVal parentCounterProgrammiRowByCounterProgrammiCRangeTF12 As CounterProgrammiRow, ByVal m_TFxFunction As Short, ByVal m_ImpGiroA As Short, ByVal m_UnitaIngA As Short, ByVal m_ImpGiroB As Short, ByVal m_UnitaIngB As Short, ByVal m_DigitalInFunction As Short) As CRangeTF12Row
            Dim rowCRangeTF12Row As CRangeTF12Row = CType(Me.NewRow,CRangeTF12Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_TFxFunction, m_ImpGiroA, m_UnitaIngA, m_ImpGiroB, m_UnitaIngB, m_DigitalInFunction}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCRangeTF12) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCRangeTF12(0)
            End If
            rowCRangeTF12Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowCRangeTF12Row)
            Return rowCRangeTF12Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CRangeTF12Row
            Return CType(Me.Rows.Find(New Object() {ID}),CRangeTF12Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CRangeTF12DataTable = CType(MyBase.Clone,CRangeTF12DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CRangeTF12DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_TFxFunction = MyBase.Columns("m_TFxFunction")
            Me.columnm_ImpGiroA = MyBase.Columns("m_ImpGiroA")
            Me.columnm_UnitaIngA = MyBase.Columns("m_UnitaIngA")
            Me.columnm_ImpGiroB = MyBase.Columns("m_ImpGiroB")
            Me.columnm_UnitaIngB = MyBase.Columns("m_UnitaIngB")
            Me.columnm_DigitalInFunction = MyBase.Columns("m_DigitalInFunction")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_TFxFunction = New Global.System.Data.DataColumn("m_TFxFunction", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_TFxFunction)
            Me.columnm_ImpGiroA = New Global.System.Data.DataColumn("m_ImpGiroA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_ImpGiroA)
            Me.columnm_UnitaIngA = New Global.System.Data.DataColumn("m_UnitaIngA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_UnitaIngA)
            Me.columnm_ImpGiroB = New Global.System.Data.DataColumn("m_ImpGiroB", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_ImpGiroB)
            Me.columnm_UnitaIngB = New Global.System.Data.DataColumn("m_UnitaIngB", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_UnitaIngB)
            Me.columnm_DigitalInFunction = New Global.System.Data.DataColumn("m_DigitalInFunction", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_DigitalInFunction)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCRangeTF12Row() As CRangeTF12Row
            Return CType(Me.NewRow,CRangeTF12Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CRangeTF12Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CRangeTF12Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CRangeTF12RowChangedEvent) Is Nothing) Then
                RaiseEvent CRangeTF12RowChanged(Me, New CRangeTF12RowChangeEvent(CType(e.Row,CRangeTF12Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CRangeTF12RowChangingEvent) Is Nothing) Then
                RaiseEvent CRangeTF12RowChanging(Me, New CRangeTF12RowChangeEvent(CType(e.Row,CRangeTF12Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CRangeTF12RowDeletedEvent) Is Nothing) Then
                RaiseEvent CRangeTF12RowDeleted(Me, New CRangeTF12RowChangeEvent(CType(e.Row,CRangeTF12Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CRangeTF12RowDeletingEvent) Is Nothing) Then
                RaiseEvent CRangeTF12RowDeleting(Me, New CRangeTF12RowChangeEvent(CType(e.Row,CRangeTF12Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCRangeTF12Row(ByVal row As CRangeTF12Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
