Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CLinearizeDataTable
        Inherits Global.System.Data.TypedTableBase(Of CLinearizeRow)
        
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
        Public Function NewCLinearizeRow() As CLinearizeRow
            Return CType(Me.NewRow,CLinearizeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CLinearizeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CLinearizeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CLinearizeRowChangedEvent) Is Nothing) Then
                RaiseEvent CLinearizeRowChanged(Me, New CLinearizeRowChangeEvent(CType(e.Row,CLinearizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CLinearizeRowChangingEvent) Is Nothing) Then
                RaiseEvent CLinearizeRowChanging(Me, New CLinearizeRowChangeEvent(CType(e.Row,CLinearizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CLinearizeRowDeletedEvent) Is Nothing) Then
                RaiseEvent CLinearizeRowDeleted(Me, New CLinearizeRowChangeEvent(CType(e.Row,CLinearizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CLinearizeRowDeletingEvent) Is Nothing) Then
                RaiseEvent CLinearizeRowDeleting(Me, New CLinearizeRowChangeEvent(CType(e.Row,CLinearizeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCLinearizeRow(ByVal row As CLinearizeRow)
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
            attribute2.FixedValue = "CLinearizeDataTable"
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
    Partial Public Class CLinearizeBDataTable
        Inherits Global.System.Data.TypedTableBase(Of CLinearizeBRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_NumSpezzate As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn00 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn01 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn02 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn03 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn04 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn05 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn06 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn07 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn08 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn09 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn10 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn11 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn12 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn13 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn14 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateIn15 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut00 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut01 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut02 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut03 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut04 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut05 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut06 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut07 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut08 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut09 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut10 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut11 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut12 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut13 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut14 As Global.System.Data.DataColumn
        
        Private columnm_CoordinateOut15 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CLinearizeB"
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
        Public ReadOnly Property m_NumSpezzateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_NumSpezzate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn00Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateIn15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateIn15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut00Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut00
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut01Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut01
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut02Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut02
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut03Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut03
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut04Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut04
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut05Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut05
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut06
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut07
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut08
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut09
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_CoordinateOut15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_CoordinateOut15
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CLinearizeBRow
            Get
                Return CType(Me.Rows(index),CLinearizeBRow)
            End Get
        End Property
        
        Public Event CLinearizeBRowChanging As CLinearizeBRowChangeEventHandler
        
        Public Event CLinearizeBRowChanged As CLinearizeBRowChangeEventHandler
        
        Public Event CLinearizeBRowDeleting As CLinearizeBRowChangeEventHandler
        
        Public Event CLinearizeBRowDeleted As CLinearizeBRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCLinearizeBRow(ByVal row As CLinearizeBRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
