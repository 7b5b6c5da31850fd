Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CAlarm4DataTable
        Inherits Global.System.Data.TypedTableBase(Of CAlarm4Row)
        
        Public Event CAlarm4RowDeleting As CAlarm4RowChangeEventHandler
        
        Public Event CAlarm4RowDeleted As CAlarm4RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCAlarm4Row(ByVal row As CAlarm4Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCAlarm4Row(ByVal parentCounterProgrammiRowByCounterProgrammiCAlarm4 As CounterProgrammiRow, ByVal m_Channel As Short, ByVal m_MinAlarmScale As Integer, ByVal m_MaxAlarmScale As Integer, ByVal m_AlarmSetPoint As Integer, ByVal m_Isteresi As Integer, ByVal m_RitAttivazione As Short, ByVal m_RitDisattivazione As Short, ByVal m_AlarmType As Short, ByVal m_RelayStatus As Short, ByVal m_AlarmColor As Short) As CAlarm4Row
            Dim rowCAlarm4Row As CAlarm4Row = CType(Me.NewRow,CAlarm4Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_Channel, m_MinAlarmScale, m_MaxAlarmScale, m_AlarmSetPoint, m_Isteresi, m_RitAttivazione, m_RitDisattivazione, m_AlarmType, m_RelayStatus, m_AlarmColor}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCAlarm4) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCAlarm4(0)
            End If
            rowCAlarm4Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowCAlarm4Row)
            Return rowCAlarm4Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CAlarm4Row
            Return CType(Me.Rows.Find(New Object() {ID}),CAlarm4Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CAlarm4DataTable = CType(MyBase.Clone,CAlarm4DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CAlarm4DataTable()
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
        Public Function NewCAlarm4Row() As CAlarm4Row
            Return CType(Me.NewRow,CAlarm4Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CAlarm4Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CAlarm4Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CAlarm4RowChangedEvent) Is Nothing) Then
                RaiseEvent CAlarm4RowChanged(Me, New CAlarm4RowChangeEvent(CType(e.Row,CAlarm4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CAlarm4RowChangingEvent) Is Nothing) Then
                RaiseEvent CAlarm4RowChanging(Me, New CAlarm4RowChangeEvent(CType(e.Row,CAlarm4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CAlarm4RowDeletedEvent) Is Nothing) Then
                RaiseEvent CAlarm4RowDeleted(Me, New CAlarm4RowChangeEvent(CType(e.Row,CAlarm4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CAlarm4RowDeletingEvent) Is Nothing) Then
                RaiseEvent CAlarm4RowDeleting(Me, New CAlarm4RowChangeEvent(CType(e.Row,CAlarm4Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCAlarm4Row(ByVal row As CAlarm4Row)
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
            attribute2.FixedValue = "CAlarm4DataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CAnalogOutDataTable
        Inherits Global.System.Data.TypedTableBase(Of CAnalogOutRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnm_Channel As Global.System.Data.DataColumn
        
        Private columnm_MaxOut As Global.System.Data.DataColumn
        
        Private columnm_MinOut As Global.System.Data.DataColumn
        
        Private columnm_TypeSignalOut As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CAnalogOut"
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
        Public ReadOnly Property m_MaxOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MaxOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_MinOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_MinOut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_TypeSignalOutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_TypeSignalOut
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CAnalogOutRow
            Get
                Return CType(Me.Rows(index),CAnalogOutRow)
            End Get
        End Property
        
        Public Event CAnalogOutRowChanging As CAnalogOutRowChangeEventHandler
        
        Public Event CAnalogOutRowChanged As CAnalogOutRowChangeEventHandler
        
        Public Event CAnalogOutRowDeleting As CAnalogOutRowChangeEventHandler
        
        Public Event CAnalogOutRowDeleted As CAnalogOutRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCAnalogOutRow(ByVal row As CAnalogOutRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCAnalogOutRow(ByVal parentCounterProgrammiRowByCounterProgrammiCAnalogOut As CounterProgrammiRow, ByVal m_Channel As Short, ByVal m_MaxOut As Short, ByVal m_MinOut As Short, ByVal m_TypeSignalOut As Short) As CAnalogOutRow
            Dim rowCAnalogOutRow As CAnalogOutRow = CType(Me.NewRow,CAnalogOutRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, m_Channel, m_MaxOut, m_MinOut, m_TypeSignalOut}
            If (Not (parentCounterProgrammiRowByCounterProgrammiCAnalogOut) Is Nothing) Then
                columnValuesArray(1) = parentCounterProgrammiRowByCounterProgrammiCAnalogOut(0)
            End If
            rowCAnalogOutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCAnalogOutRow)
            Return rowCAnalogOutRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CAnalogOutRow
            Return CType(Me.Rows.Find(New Object() {ID}),CAnalogOutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CAnalogOutDataTable = CType(MyBase.Clone,CAnalogOutDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CAnalogOutDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDProgramma = MyBase.Columns("IDProgramma")
            Me.columnm_Channel = MyBase.Columns("m_Channel")
            Me.columnm_MaxOut = MyBase.Columns("m_MaxOut")
            Me.columnm_MinOut = MyBase.Columns("m_MinOut")
            Me.columnm_TypeSignalOut = MyBase.Columns("m_TypeSignalOut")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDProgramma = New Global.System.Data.DataColumn("IDProgramma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDProgramma)
            Me.columnm_Channel = New Global.System.Data.DataColumn("m_Channel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Channel)
            Me.columnm_MaxOut = New Global.System.Data.DataColumn("m_MaxOut", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MaxOut)
            Me.columnm_MinOut = New Global.System.Data.DataColumn("m_MinOut", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_MinOut)
            Me.columnm_TypeSignalOut = New Global.System.Data.DataColumn("m_TypeSignalOut", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_TypeSignalOut)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCAnalogOutRow() As CAnalogOutRow
            Return CType(Me.NewRow,CAnalogOutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CAnalogOutRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CAnalogOutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CAnalogOutRowChangedEvent) Is Nothing) Then
                RaiseEvent CAnalogOutRowChanged(Me, New CAnalogOutRowChangeEvent(CType(e.Row,CAnalogOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CAnalogOutRowChangingEvent) Is Nothing) Then
                RaiseEvent CAnalogOutRowChanging(Me, New CAnalogOutRowChangeEvent(CType(e.Row,CAnalogOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CAnalogOutRowDeletedEvent) Is Nothing) Then
                RaiseEvent CAnalogOutRowDeleted(Me, New CAnalogOutRowChangeEvent(CType(e.Row,CAnalogOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CAnalogOutRowDeletingEvent) Is Nothing) Then
                RaiseEvent CAnalogOutRowDeleting(Me, New CAnalogOutRowChangeEvent(CType(e.Row,CAnalogOutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCAnalogOutRow(ByVal row As CAnalogOutRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
