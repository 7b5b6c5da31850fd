Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CAlarm2DataTable
        Inherits Global.System.Data.TypedTableBase(Of CAlarm2Row)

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
            attribute2.FixedValue = "CAlarm2DataTable"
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
    Public Class CAlarm3DataTable
        Inherits Global.System.Data.TypedTableBase(Of CAlarm3Row)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_Channel As Global.System.Data.DataColumn
        
        Private columnm_MinAlarmScale As Global.System.Data.DataColumn
        
        Private columnm_MaxAlarmScale As Global.System.Data.DataColumn
        
        Private columnm_AlarmSetPoint As Global.System.Data.DataColumn
        
        Private columnm_Isteresi As Global.System.Data.DataColumn
        
        Private columnm_RitAttivazione As Global.System.Data.DataColumn
        
        Private columnm_RitDisattivazione As Global.System.Data.DataColumn
        
        Private columnm_AlarmType As Global.System.Data.DataColumn
        
        Private columnm_RelayStatus As Global.System.Data.DataColumn
        
        Private columnm_AlarmColor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CAlarm3"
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
        Public ReadOnly Property m_ChannelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Channel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MinAlarmScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MinAlarmScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MaxAlarmScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MaxAlarmScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_AlarmSetPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_AlarmSetPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_IsteresiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Isteresi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_RitAttivazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_RitAttivazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_RitDisattivazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_RitDisattivazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_AlarmTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_AlarmType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_RelayStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_RelayStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_AlarmColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_AlarmColor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CAlarm3Row
            Get
                Return CType(Me.Rows(index),CAlarm3Row)
            End Get
        End Property
        
        Public Event CAlarm3RowChanging As CAlarm3RowChangeEventHandler
        
        Public Event CAlarm3RowChanged As CAlarm3RowChangeEventHandler
        
        Public Event CAlarm3RowDeleting As CAlarm3RowChangeEventHandler
        
        Public Event CAlarm3RowDeleted As CAlarm3RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCAlarm3Row(ByVal row As CAlarm3Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCAlarm3Row(ByVal parentCounterProgrammiRowByCounterProgrammiCAlarm3 As CounterProgrammiRow, ByVal m_Channel As Short, ByVal m_MinAlarmScale As Integer, ByVal m_MaxAlarmScale As Integer, ByVal m_AlarmSetPoint As Integer, ByVal m_Isteresi As Integer, ByVal m_RitAttivazione As Short, ByVal m_RitDisattivazione As Short, ByVal m_AlarmType As Short, ByVal m_RelayStatus As Short, ByVal m_AlarmColor As Short) As CAlarm3Row
            Dim rowCAlarm3Row As CAlarm3Row = CType(Me.NewRow,CAlarm3Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_Channel, m_MinAlarmScale, m_MaxAlarmScale, m_AlarmSetPoint, m_Isteresi, m_RitAttivazione, m_RitDisattivazione, m_AlarmType, m_RelayStatus, m_AlarmColor}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCAlarm3) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCAlarm3(0)
            End If
            rowCAlarm3Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowCAlarm3Row)
            Return rowCAlarm3Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CAlarm3Row
            Return CType(Me.Rows.Find(New Object() {ID}),CAlarm3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CAlarm3DataTable = CType(MyBase.Clone,CAlarm3DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CAlarm3DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_Channel = MyBase.Columns("m_Channel")
            Me.columnm_MinAlarmScale = MyBase.Columns("m_MinAlarmScale")
            Me.columnm_MaxAlarmScale = MyBase.Columns("m_MaxAlarmScale")
            Me.columnm_AlarmSetPoint = MyBase.Columns("m_AlarmSetPoint")
            Me.columnm_Isteresi = MyBase.Columns("m_Isteresi")
            Me.columnm_RitAttivazione = MyBase.Columns("m_RitAttivazione")
            Me.columnm_RitDisattivazione = MyBase.Columns("m_RitDisattivazione")
            Me.columnm_AlarmType = MyBase.Columns("m_AlarmType")
            Me.columnm_RelayStatus = MyBase.Columns("m_RelayStatus")
            Me.columnm_AlarmColor = MyBase.Columns("m_AlarmColor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_Channel = New Global.System.Data.DataColumn("m_Channel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Channel)
            Me.columnm_MinAlarmScale = New Global.System.Data.DataColumn("m_MinAlarmScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MinAlarmScale)
            Me.columnm_MaxAlarmScale = New Global.System.Data.DataColumn("m_MaxAlarmScale", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MaxAlarmScale)
            Me.columnm_AlarmSetPoint = New Global.System.Data.DataColumn("m_AlarmSetPoint", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_AlarmSetPoint)
            Me.columnm_Isteresi = New Global.System.Data.DataColumn("m_Isteresi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Isteresi)
            Me.columnm_RitAttivazione = New Global.System.Data.DataColumn("m_RitAttivazione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_RitAttivazione)
            Me.columnm_RitDisattivazione = New Global.System.Data.DataColumn("m_RitDisattivazione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_RitDisattivazione)
            Me.columnm_AlarmType = New Global.System.Data.DataColumn("m_AlarmType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_AlarmType)
            Me.columnm_RelayStatus = New Global.System.Data.DataColumn("m_RelayStatus", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_RelayStatus)
            Me.columnm_AlarmColor = New Global.System.Data.DataColumn("m_AlarmColor", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_AlarmColor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCAlarm3Row() As CAlarm3Row
            Return CType(Me.NewRow,CAlarm3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CAlarm3Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CAlarm3Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CAlarm3RowChangedEvent) Is Nothing) Then
                RaiseEvent CAlarm3RowChanged(Me, New CAlarm3RowChangeEvent(CType(e.Row,CAlarm3Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CAlarm3RowChangingEvent) Is Nothing) Then
                RaiseEvent CAlarm3RowChanging(Me, New CAlarm3RowChangeEvent(CType(e.Row,CAlarm3Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CAlarm3RowDeletedEvent) Is Nothing) Then
                RaiseEvent CAlarm3RowDeleted(Me, New CAlarm3RowChangeEvent(CType(e.Row,CAlarm3Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CAlarm3RowDeletingEvent) Is Nothing) Then
                RaiseEvent CAlarm3RowDeleting(Me, New CAlarm3RowChangeEvent(CType(e.Row,CAlarm3Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCAlarm3Row(ByVal row As CAlarm3Row)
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
            attribute2.FixedValue = "CAlarm3DataTable"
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
    Partial Public Class CAlarm4DataTable
        Inherits Global.System.Data.TypedTableBase(Of CAlarm4Row)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_Channel As Global.System.Data.DataColumn
        
        Private columnm_MinAlarmScale As Global.System.Data.DataColumn
        
        Private columnm_MaxAlarmScale As Global.System.Data.DataColumn
        
        Private columnm_AlarmSetPoint As Global.System.Data.DataColumn
        
        Private columnm_Isteresi As Global.System.Data.DataColumn
        
        Private columnm_RitAttivazione As Global.System.Data.DataColumn
        
        Private columnm_RitDisattivazione As Global.System.Data.DataColumn
        
        Private columnm_AlarmType As Global.System.Data.DataColumn
        
        Private columnm_RelayStatus As Global.System.Data.DataColumn
        
        Private columnm_AlarmColor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CAlarm4"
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
        Public ReadOnly Property m_ChannelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Channel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MinAlarmScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MinAlarmScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MaxAlarmScaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MaxAlarmScale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_AlarmSetPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_AlarmSetPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_IsteresiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Isteresi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_RitAttivazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_RitAttivazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_RitDisattivazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_RitDisattivazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_AlarmTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_AlarmType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_RelayStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_RelayStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_AlarmColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_AlarmColor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CAlarm4Row
            Get
                Return CType(Me.Rows(index),CAlarm4Row)
            End Get
        End Property
        
        Public Event CAlarm4RowChanging As CAlarm4RowChangeEventHandler
        
        Public Event CAlarm4RowChanged As CAlarm4RowChangeEventHandler
        
    End Class
    
End Class
