Option Strict Off
Option Explicit On

Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Public ReadOnly Property NewGenericRowCAlarmX(ByVal alarmNum As Short) As Global.System.Data.DataRow
        Get
            Dim newRow As Global.System.Data.DataRow
            Select Case alarmNum
                Case 1
                    newRow = My.DataBase.DBInstrConfig.CAlarm1.NewCAlarm1Row
                    My.DataBase.DBInstrConfig.CAlarm1.Clear()
                    My.DataBase.DBInstrConfig.CAlarm1.AddCAlarm1Row(CType(newRow, CAlarm1Row))
                    Return newRow
                Case 2
                    newRow = My.DataBase.DBInstrConfig.CAlarm2.NewCAlarm2Row
                    My.DataBase.DBInstrConfig.CAlarm2.Clear()
                    My.DataBase.DBInstrConfig.CAlarm2.AddCAlarm2Row(CType(newRow, CAlarm2Row))
                    Return newRow
                Case 3
                    newRow = My.DataBase.DBInstrConfig.CAlarm3.NewCAlarm3Row
                    My.DataBase.DBInstrConfig.CAlarm3.Clear()
                    My.DataBase.DBInstrConfig.CAlarm3.AddCAlarm3Row(CType(newRow, CAlarm3Row))
                    Return newRow
                Case 4
                    newRow = My.DataBase.DBInstrConfig.CAlarm4.NewCAlarm4Row
                    My.DataBase.DBInstrConfig.CAlarm4.Clear()
                    My.DataBase.DBInstrConfig.CAlarm4.AddCAlarm4Row(CType(newRow, CAlarm4Row))
                    Return newRow
                Case Else
                    Throw New Global.System.ArgumentOutOfRangeException("alarmNum", "Non trovata la tabella corrisondente al modulo indicato")
            End Select
        End Get
    End Property
    
    Public Sub UpdateGenericRowCAlarmX(ByVal alarmNum As Short, ByVal dataRow As Global.System.Data.DataRow)
        Select Case alarmNum
            Case 1
                m_TableAdapterManager.CAlarm1TableAdapter.Update(dataRow)
            Case 2
                m_TableAdapterManager.CAlarm2TableAdapter.Update(dataRow)
            Case 3
                m_TableAdapterManager.CAlarm3TableAdapter.Update(dataRow)
            Case 4
                m_TableAdapterManager.CAlarm4TableAdapter.Update(dataRow)
            Case Else
                Throw New Global.System.ArgumentOutOfRangeException("alarmNum", "Non trovata la tabella corrisondente al modulo indicato")
        End Select
    End Sub
    
    ''' <summary>The rows of alarm table CAlarm1..4 that belong to program IDProgramma.</summary>
    Public Function ReadGenericTableCAlarmX(ByVal alarmNum As Short, ByVal IDProgramma As Integer) As Global.System.Data.DataTable
        Select Case alarmNum
            Case 1
                Return m_TableAdapterManager.CAlarm1TableAdapter.GetDataByIDProgramma(IDProgramma)
            Case 2
                Return m_TableAdapterManager.CAlarm2TableAdapter.GetDataByIDProgramma(IDProgramma)
            Case 3
                Return m_TableAdapterManager.CAlarm3TableAdapter.GetDataByIDProgramma(IDProgramma)
            Case 4
                Return m_TableAdapterManager.CAlarm4TableAdapter.GetDataByIDProgramma(IDProgramma)
            Case Else
                Throw New Global.System.ArgumentOutOfRangeException("alarmNum", "Non trovata la tabella corrisondente al modulo indicato")
        End Select
    End Function
    
    Public ReadOnly Property GetGenericRowCInOutScale(ByVal scale As Short, ByVal IDProgramma As Integer) As Global.System.Data.DataRow
        Get
            Select Case scale
                Case 1
                    Return m_TableAdapterManager.CInOutScaleTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case 2
                    Return m_TableAdapterManager.CInOutScaleBTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case Else
                    Throw New Global.System.ArgumentOutOfRangeException("scale", "Non trovata la tabella corrisondente al modulo indicato")
            End Select
        End Get
    End Property
    
    Public ReadOnly Property NewGenericRowCInOutScale(ByVal scale As Short) As Global.System.Data.DataRow
        Get
            Dim newRow As Global.System.Data.DataRow
            Select Case scale
                Case 1
                    newRow = My.DataBase.DBInstrConfig.CInOutScale.NewCInOutScaleRow
                    My.DataBase.DBInstrConfig.CInOutScale.Clear()
                    My.DataBase.DBInstrConfig.CInOutScale.AddCInOutScaleRow(CType(newRow, CInOutScaleRow))
                    Return newRow
                Case 2
                    newRow = My.DataBase.DBInstrConfig.CInOutScaleB.NewCInOutScaleBRow
                    My.DataBase.DBInstrConfig.CInOutScaleB.Clear()
                    My.DataBase.DBInstrConfig.CInOutScaleB.AddCInOutScaleBRow(CType(newRow, CInOutScaleBRow))
                    Return newRow
                Case Else
                    Throw New Global.System.ArgumentOutOfRangeException("scale", "Non trovata la tabella corrisondente al modulo indicato")
            End Select
        End Get
    End Property
    
    Public Sub UpdateGenericRowCInOutScale(ByVal scale As Short, ByVal dataRow As Global.System.Data.DataRow)
        Select Case scale
            Case 1
                m_TableAdapterManager.CInOutScaleTableAdapter.Update(dataRow)
            Case 2
                m_TableAdapterManager.CInOutScaleBTableAdapter.Update(dataRow)
            Case Else
                Throw New Global.System.ArgumentOutOfRangeException("scale", "Non trovata la tabella corrisondente al modulo indicato")
        End Select
    End Sub
    
    Public ReadOnly Property GetGenericRowCLinearize(ByVal linearize As Short, ByVal IDProgramma As Integer) As Global.System.Data.DataRow
        Get
            Select Case linearize
                Case 1
                    Return m_TableAdapterManager.CLinearizeTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case 2
                    Return m_TableAdapterManager.CLinearizeBTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case Else
                    Throw New Global.System.ArgumentOutOfRangeException("linearize", "Non trovata la tabella corrisondente al modulo indicato")
            End Select
        End Get
    End Property
    
    Public ReadOnly Property NewGenericRowCLinearize(ByVal linearize As Short) As Global.System.Data.DataRow
        Get
            Dim newRow As Global.System.Data.DataRow
            Select Case linearize
                Case 1
                    newRow = My.DataBase.DBInstrConfig.CLinearize.NewCLinearizeRow
                    My.DataBase.DBInstrConfig.CLinearize.Clear()
                    My.DataBase.DBInstrConfig.CLinearize.AddCLinearizeRow(CType(newRow, CLinearizeRow))
                    Return newRow
                Case 2
                    newRow = My.DataBase.DBInstrConfig.CLinearizeB.NewCLinearizeBRow
                    My.DataBase.DBInstrConfig.CLinearizeB.Clear()
                    My.DataBase.DBInstrConfig.CLinearizeB.AddCLinearizeBRow(CType(newRow, CLinearizeBRow))
                    Return newRow
                Case Else
                    Throw New Global.System.ArgumentOutOfRangeException("linearize", "Non trovata la tabella corrisondente al modulo indicato")
            End Select
        End Get
    End Property
    
    Public Sub UpdateGenericRowCLinearize(ByVal linearize As Short, ByVal dataRow As Global.System.Data.DataRow)
        Select Case linearize
            Case 1
                m_TableAdapterManager.CLinearizeTableAdapter.Update(dataRow)
            Case 2
                m_TableAdapterManager.CLinearizeBTableAdapter.Update(dataRow)
            Case Else
                Throw New Global.System.ArgumentOutOfRangeException("linearize", "Non trovata la tabella corrisondente al modulo indicato")
        End Select
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CompatibilityControlDataTable
        Inherits Global.System.Data.TypedTableBase(Of CompatibilityControlRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnm_VersionMyDB As Global.System.Data.DataColumn
        
        Private columnm_ValidVersionSW As Global.System.Data.DataColumn
        
        Private columnm_Reserved1 As Global.System.Data.DataColumn
        
        Private columnm_Reserved2 As Global.System.Data.DataColumn
        
        Private columnm_Reserved3 As Global.System.Data.DataColumn
        
        Private columnm_Reserved4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CompatibilityControl"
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
        Public ReadOnly Property m_VersionMyDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_VersionMyDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_ValidVersionSWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_ValidVersionSW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_Reserved1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Reserved1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_Reserved2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Reserved2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_Reserved3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Reserved3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property m_Reserved4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnm_Reserved4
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As CompatibilityControlRow
            Get
                Return CType(Me.Rows(index),CompatibilityControlRow)
            End Get
        End Property
        
        Public Event CompatibilityControlRowChanging As CompatibilityControlRowChangeEventHandler
        
        Public Event CompatibilityControlRowChanged As CompatibilityControlRowChangeEventHandler
        
        Public Event CompatibilityControlRowDeleting As CompatibilityControlRowChangeEventHandler
        
        Public Event CompatibilityControlRowDeleted As CompatibilityControlRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCompatibilityControlRow(ByVal row As CompatibilityControlRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCompatibilityControlRow(ByVal m_VersionMyDB As Integer, ByVal m_ValidVersionSW As Integer, ByVal m_Reserved1 As String, ByVal m_Reserved2 As Integer, ByVal m_Reserved3 As Boolean, ByVal m_Reserved4 As Short) As CompatibilityControlRow
            Dim rowCompatibilityControlRow As CompatibilityControlRow = CType(Me.NewRow,CompatibilityControlRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, m_VersionMyDB, m_ValidVersionSW, m_Reserved1, m_Reserved2, m_Reserved3, m_Reserved4}
            rowCompatibilityControlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCompatibilityControlRow)
            Return rowCompatibilityControlRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As CompatibilityControlRow
            Return CType(Me.Rows.Find(New Object() {ID}),CompatibilityControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CompatibilityControlDataTable = CType(MyBase.Clone,CompatibilityControlDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CompatibilityControlDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnm_VersionMyDB = MyBase.Columns("m_VersionMyDB")
            Me.columnm_ValidVersionSW = MyBase.Columns("m_ValidVersionSW")
            Me.columnm_Reserved1 = MyBase.Columns("m_Reserved1")
            Me.columnm_Reserved2 = MyBase.Columns("m_Reserved2")
            Me.columnm_Reserved3 = MyBase.Columns("m_Reserved3")
            Me.columnm_Reserved4 = MyBase.Columns("m_Reserved4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnm_VersionMyDB = New Global.System.Data.DataColumn("m_VersionMyDB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_VersionMyDB)
            Me.columnm_ValidVersionSW = New Global.System.Data.DataColumn("m_ValidVersionSW", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_ValidVersionSW)
            Me.columnm_Reserved1 = New Global.System.Data.DataColumn("m_Reserved1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Reserved1)
            Me.columnm_Reserved2 = New Global.System.Data.DataColumn("m_Reserved2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Reserved2)
            Me.columnm_Reserved3 = New Global.System.Data.DataColumn("m_Reserved3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Reserved3)
            Me.columnm_Reserved4 = New Global.System.Data.DataColumn("m_Reserved4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnm_Reserved4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnm_Reserved1.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCompatibilityControlRow() As CompatibilityControlRow
            Return CType(Me.NewRow,CompatibilityControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CompatibilityControlRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CompatibilityControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CompatibilityControlRowChangedEvent) Is Nothing) Then
                RaiseEvent CompatibilityControlRowChanged(Me, New CompatibilityControlRowChangeEvent(CType(e.Row,CompatibilityControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CompatibilityControlRowChangingEvent) Is Nothing) Then
                RaiseEvent CompatibilityControlRowChanging(Me, New CompatibilityControlRowChangeEvent(CType(e.Row,CompatibilityControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CompatibilityControlRowDeletedEvent) Is Nothing) Then
                RaiseEvent CompatibilityControlRowDeleted(Me, New CompatibilityControlRowChangeEvent(CType(e.Row,CompatibilityControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CompatibilityControlRowDeletingEvent) Is Nothing) Then
                RaiseEvent CompatibilityControlRowDeleting(Me, New CompatibilityControlRowChangeEvent(CType(e.Row,CompatibilityControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCompatibilityControlRow(ByVal row As CompatibilityControlRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As InstrProgramDataSet = New InstrProgramDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CompatibilityControlDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class CounterProgrammiDataTable
        Inherits Global.System.Data.TypedTableBase(Of CounterProgrammiRow)
        
        Private columnIDProgramma As Global.System.Data.DataColumn
        
        Private columnValore As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CounterProgrammi"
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
        Public ReadOnly Property IDProgrammaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDProgramma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValore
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As CounterProgrammiRow
            Get
                Return CType(Me.Rows(index),CounterProgrammiRow)
            End Get
        End Property
        
        Public Event CounterProgrammiRowChanging As CounterProgrammiRowChangeEventHandler
        
        Public Event CounterProgrammiRowChanged As CounterProgrammiRowChangeEventHandler
        
        Public Event CounterProgrammiRowDeleting As CounterProgrammiRowChangeEventHandler
        
        Public Event CounterProgrammiRowDeleted As CounterProgrammiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCounterProgrammiRow(ByVal row As CounterProgrammiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCounterProgrammiRow(ByVal Valore As Integer) As CounterProgrammiRow
            Dim rowCounterProgrammiRow As CounterProgrammiRow = CType(Me.NewRow,CounterProgrammiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Valore}
            rowCounterProgrammiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCounterProgrammiRow)
            Return rowCounterProgrammiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDProgramma(ByVal IDProgramma As Integer) As CounterProgrammiRow
            Return CType(Me.Rows.Find(New Object() {IDProgramma}),CounterProgrammiRow)
        End Function
        
    End Class
    
End Class
