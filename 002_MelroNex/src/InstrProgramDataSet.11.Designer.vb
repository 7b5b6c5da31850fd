Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CInOutScaleBDataTable
        Inherits Global.System.Data.TypedTableBase(Of CInOutScaleBRow)
        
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
            attribute2.FixedValue = "CInOutScaleBDataTable"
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
    Partial Public Class CLinearizeDataTable
        Inherits Global.System.Data.TypedTableBase(Of CLinearizeRow)
        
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
            Me.TableName = "CLinearize"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CLinearizeRow
            Get
                Return CType(Me.Rows(index),CLinearizeRow)
            End Get
        End Property
        
        Public Event CLinearizeRowChanging As CLinearizeRowChangeEventHandler
        
        Public Event CLinearizeRowChanged As CLinearizeRowChangeEventHandler
        
        Public Event CLinearizeRowDeleting As CLinearizeRowChangeEventHandler
        
        Public Event CLinearizeRowDeleted As CLinearizeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCLinearizeRow(ByVal row As CLinearizeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCLinearizeRow( _
                    ByVal parentCounterProgrammiRowByCounterProgrammiCLinearize As CounterProgrammiRow,  _
                    ByVal m_NumSpezzate As Short,  _
                    ByVal m_CoordinateIn00 As Integer,  _
                    ByVal m_CoordinateIn01 As Integer,  _
                    ByVal m_CoordinateIn02 As Integer,  _
                    ByVal m_CoordinateIn03 As Integer,  _
                    ByVal m_CoordinateIn04 As Integer,  _
                    ByVal m_CoordinateIn05 As Integer,  _
                    ByVal m_CoordinateIn06 As Integer,  _
                    ByVal m_CoordinateIn07 As Integer,  _
                    ByVal m_CoordinateIn08 As Integer,  _
                    ByVal m_CoordinateIn09 As Integer,  _
                    ByVal m_CoordinateIn10 As Integer,  _
                    ByVal m_CoordinateIn11 As Integer,  _
                    ByVal m_CoordinateIn12 As Integer,  _
                    ByVal m_CoordinateIn13 As Integer,  _
                    ByVal m_CoordinateIn14 As Integer,  _
                    ByVal m_CoordinateIn15 As Integer,  _
                    ByVal m_CoordinateOut00 As Integer,  _
                    ByVal m_CoordinateOut01 As Integer,  _
                    ByVal m_CoordinateOut02 As Integer,  _
                    ByVal m_CoordinateOut03 As Integer,  _
                    ByVal m_CoordinateOut04 As Integer,  _
                    ByVal m_CoordinateOut05 As Integer,  _
                    ByVal m_CoordinateOut06 As Integer,  _
                    ByVal m_CoordinateOut07 As Integer,  _
                    ByVal m_CoordinateOut08 As Integer,  _
                    ByVal m_CoordinateOut09 As Integer,  _
                    ByVal m_CoordinateOut10 As Integer,  _
                    ByVal m_CoordinateOut11 As Integer,  _
                    ByVal m_CoordinateOut12 As Integer,  _
                    ByVal m_CoordinateOut13 As Integer,  _
                    ByVal m_CoordinateOut14 As Integer,  _
                    ByVal m_CoordinateOut15 As Integer) As CLinearizeRow
            Dim rowCLinearizeRow As CLinearizeRow = CType(Me.NewRow,CLinearizeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_NumSpezzate, m_CoordinateIn00, m_CoordinateIn01, m_CoordinateIn02, m_CoordinateIn03, m_CoordinateIn04, m_CoordinateIn05, m_CoordinateIn06, m_CoordinateIn07, m_CoordinateIn08, m_CoordinateIn09, m_CoordinateIn10, m_CoordinateIn11, m_CoordinateIn12, m_CoordinateIn13, m_CoordinateIn14, m_CoordinateIn15, m_CoordinateOut00, m_CoordinateOut01, m_CoordinateOut02, m_CoordinateOut03, m_CoordinateOut04, m_CoordinateOut05, m_CoordinateOut06, m_CoordinateOut07, m_CoordinateOut08, m_CoordinateOut09, m_CoordinateOut10, m_CoordinateOut11, m_CoordinateOut12, m_CoordinateOut13, m_CoordinateOut14, m_CoordinateOut15}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCLinearize) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCLinearize(0)
            End If
            rowCLinearizeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCLinearizeRow)
            Return rowCLinearizeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CLinearizeRow
            Return CType(Me.Rows.Find(New Object() {ID}),CLinearizeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CLinearizeDataTable = CType(MyBase.Clone,CLinearizeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CLinearizeDataTable()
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
        
    End Class
    
End Class
