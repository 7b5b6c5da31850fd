Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCompatibilityControl = CType(MyBase.Tables("CompatibilityControl"),CompatibilityControlDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompatibilityControl) Is Nothing) Then
                Me.tableCompatibilityControl.InitVars
            End If
        End If
        Me.tableCounterProgrammi = CType(MyBase.Tables("CounterProgrammi"),CounterProgrammiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCounterProgrammi) Is Nothing) Then
                Me.tableCounterProgrammi.InitVars
            End If
        End If
        Me.tableProgrammi = CType(MyBase.Tables("Programmi"),ProgrammiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProgrammi) Is Nothing) Then
                Me.tableProgrammi.InitVars
            End If
        End If
        Me.tableCAlarm1 = CType(MyBase.Tables("CAlarm1"),CAlarm1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAlarm1) Is Nothing) Then
                Me.tableCAlarm1.InitVars
            End If
        End If
        Me.tableCAlarm2 = CType(MyBase.Tables("CAlarm2"),CAlarm2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAlarm2) Is Nothing) Then
                Me.tableCAlarm2.InitVars
            End If
        End If
        Me.tableCAlarm3 = CType(MyBase.Tables("CAlarm3"),CAlarm3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAlarm3) Is Nothing) Then
                Me.tableCAlarm3.InitVars
            End If
        End If
        Me.tableCAlarm4 = CType(MyBase.Tables("CAlarm4"),CAlarm4DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAlarm4) Is Nothing) Then
                Me.tableCAlarm4.InitVars
            End If
        End If
        Me.tableCAnalogOut = CType(MyBase.Tables("CAnalogOut"),CAnalogOutDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAnalogOut) Is Nothing) Then
                Me.tableCAnalogOut.InitVars
            End If
        End If
        Me.tableCCounterAB = CType(MyBase.Tables("CCounterAB"),CCounterABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCounterAB) Is Nothing) Then
                Me.tableCCounterAB.InitVars
            End If
        End If
        Me.tableCDisplay = CType(MyBase.Tables("CDisplay"),CDisplayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCDisplay) Is Nothing) Then
                Me.tableCDisplay.InitVars
            End If
        End If
        Me.tableCFiltroDigitale = CType(MyBase.Tables("CFiltroDigitale"),CFiltroDigitaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCFiltroDigitale) Is Nothing) Then
                Me.tableCFiltroDigitale.InitVars
            End If
        End If
        Me.tableCInOutScale = CType(MyBase.Tables("CInOutScale"),CInOutScaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCInOutScale) Is Nothing) Then
                Me.tableCInOutScale.InitVars
            End If
        End If
        Me.tableCInOutScaleB = CType(MyBase.Tables("CInOutScaleB"),CInOutScaleBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCInOutScaleB) Is Nothing) Then
                Me.tableCInOutScaleB.InitVars
            End If
        End If
        Me.tableCLinearize = CType(MyBase.Tables("CLinearize"),CLinearizeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLinearize) Is Nothing) Then
                Me.tableCLinearize.InitVars
            End If
        End If
        Me.tableCLinearizeB = CType(MyBase.Tables("CLinearizeB"),CLinearizeBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLinearizeB) Is Nothing) Then
                Me.tableCLinearizeB.InitVars
            End If
        End If
        Me.tableCModInstr = CType(MyBase.Tables("CModInstr"),CModInstrDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCModInstr) Is Nothing) Then
                Me.tableCModInstr.InitVars
            End If
        End If
        Me.tableCRangeLSXHSX = CType(MyBase.Tables("CRangeLSXHSX"),CRangeLSXHSXDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCRangeLSXHSX) Is Nothing) Then
                Me.tableCRangeLSXHSX.InitVars
            End If
        End If
        Me.tableCRangeLSY = CType(MyBase.Tables("CRangeLSY"),CRangeLSYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCRangeLSY) Is Nothing) Then
                Me.tableCRangeLSY.InitVars
            End If
        End If
        Me.tableCRangeTF12 = CType(MyBase.Tables("CRangeTF12"),CRangeTF12DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCRangeTF12) Is Nothing) Then
                Me.tableCRangeTF12.InitVars
            End If
        End If
        Me.tableCRangeTRX = CType(MyBase.Tables("CRangeTRX"),CRangeTRXDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCRangeTRX) Is Nothing) Then
                Me.tableCRangeTRX.InitVars
            End If
        End If
        Me.tableCSerialComm = CType(MyBase.Tables("CSerialComm"),CSerialCommDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCSerialComm) Is Nothing) Then
                Me.tableCSerialComm.InitVars
            End If
        End If
        Me.relationCounterProgrammiCAlarm1 = Me.Relations("CounterProgrammiCAlarm1")
        Me.relationCounterProgrammiCAlarm2 = Me.Relations("CounterProgrammiCAlarm2")
        Me.relationCounterProgrammiCAlarm3 = Me.Relations("CounterProgrammiCAlarm3")
        Me.relationCounterProgrammiCAlarm4 = Me.Relations("CounterProgrammiCAlarm4")
        Me.relationCounterProgrammiCAnalogOut = Me.Relations("CounterProgrammiCAnalogOut")
        Me.relationCounterProgrammiCCounterAB = Me.Relations("CounterProgrammiCCounterAB")
        Me.relationCounterProgrammiCDisplay = Me.Relations("CounterProgrammiCDisplay")
        Me.relationCounterProgrammiCFiltroDigitale = Me.Relations("CounterProgrammiCFiltroDigitale")
        Me.relationCounterProgrammiCInOutScale = Me.Relations("CounterProgrammiCInOutScale")
        Me.relationCounterProgrammiCInOutScaleB = Me.Relations("CounterProgrammiCInOutScaleB")
        Me.relationCounterProgrammiCLinearize = Me.Relations("CounterProgrammiCLinearize")
        Me.relationCounterProgrammiCLinearizeB = Me.Relations("CounterProgrammiCLinearizeB")
        Me.relationCounterProgrammiCModInstr = Me.Relations("CounterProgrammiCModInstr")
        Me.relationCounterProgrammiCRangeLSXHSX = Me.Relations("CounterProgrammiCRangeLSXHSX")
        Me.relationCounterProgrammiCRangeLSY = Me.Relations("CounterProgrammiCRangeLSY")
        Me.relationCounterProgrammiCRangeTF12 = Me.Relations("CounterProgrammiCRangeTF12")
        Me.relationCounterProgrammiCRangeTRX = Me.Relations("CounterProgrammiCRangeTRX")
        Me.relationCounterProgrammiCSerialComm = Me.Relations("CounterProgrammiCSerialComm")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "InstrProgramDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/InstrProgramDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCompatibilityControl = New CompatibilityControlDataTable()
        MyBase.Tables.Add(Me.tableCompatibilityControl)
        Me.tableCounterProgrammi = New CounterProgrammiDataTable()
        MyBase.Tables.Add(Me.tableCounterProgrammi)
        Me.tableProgrammi = New ProgrammiDataTable()
        MyBase.Tables.Add(Me.tableProgrammi)
        Me.tableCAlarm1 = New CAlarm1DataTable()
        MyBase.Tables.Add(Me.tableCAlarm1)
        Me.tableCAlarm2 = New CAlarm2DataTable()
        MyBase.Tables.Add(Me.tableCAlarm2)
        Me.tableCAlarm3 = New CAlarm3DataTable()
        MyBase.Tables.Add(Me.tableCAlarm3)
        Me.tableCAlarm4 = New CAlarm4DataTable()
        MyBase.Tables.Add(Me.tableCAlarm4)
        Me.tableCAnalogOut = New CAnalogOutDataTable()
        MyBase.Tables.Add(Me.tableCAnalogOut)
        Me.tableCCounterAB = New CCounterABDataTable()
        MyBase.Tables.Add(Me.tableCCounterAB)
        Me.tableCDisplay = New CDisplayDataTable()
        MyBase.Tables.Add(Me.tableCDisplay)
        Me.tableCFiltroDigitale = New CFiltroDigitaleDataTable()
        MyBase.Tables.Add(Me.tableCFiltroDigitale)
        Me.tableCInOutScale = New CInOutScaleDataTable()
        MyBase.Tables.Add(Me.tableCInOutScale)
        Me.tableCInOutScaleB = New CInOutScaleBDataTable()
        MyBase.Tables.Add(Me.tableCInOutScaleB)
        Me.tableCLinearize = New CLinearizeDataTable()
        MyBase.Tables.Add(Me.tableCLinearize)
        Me.tableCLinearizeB = New CLinearizeBDataTable()
        MyBase.Tables.Add(Me.tableCLinearizeB)
        Me.tableCModInstr = New CModInstrDataTable()
        MyBase.Tables.Add(Me.tableCModInstr)
        Me.tableCRangeLSXHSX = New CRangeLSXHSXDataTable()
        MyBase.Tables.Add(Me.tableCRangeLSXHSX)
        Me.tableCRangeLSY = New CRangeLSYDataTable()
        MyBase.Tables.Add(Me.tableCRangeLSY)
        Me.tableCRangeTF12 = New CRangeTF12DataTable()
        MyBase.Tables.Add(Me.tableCRangeTF12)
        Me.tableCRangeTRX = New CRangeTRXDataTable()
        MyBase.Tables.Add(Me.tableCRangeTRX)
        Me.tableCSerialComm = New CSerialCommDataTable()
        MyBase.Tables.Add(Me.tableCSerialComm)
        Me.relationCounterProgrammiCAlarm1 = New Global.System.Data.DataRelation("CounterProgrammiCAlarm1", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCAlarm1.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCAlarm1)
        Me.relationCounterProgrammiCAlarm2 = New Global.System.Data.DataRelation("CounterProgrammiCAlarm2", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCAlarm2.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCAlarm2)
        Me.relationCounterProgrammiCAlarm3 = New Global.System.Data.DataRelation("CounterProgrammiCAlarm3", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCAlarm3.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCAlarm3)
        Me.relationCounterProgrammiCAlarm4 = New Global.System.Data.DataRelation("CounterProgrammiCAlarm4", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCAlarm4.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCAlarm4)
        Me.relationCounterProgrammiCAnalogOut = New Global.System.Data.DataRelation("CounterProgrammiCAnalogOut", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCAnalogOut.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCAnalogOut)
        Me.relationCounterProgrammiCCounterAB = New Global.System.Data.DataRelation("CounterProgrammiCCounterAB", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCCounterAB.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCCounterAB)
        Me.relationCounterProgrammiCDisplay = New Global.System.Data.DataRelation("CounterProgrammiCDisplay", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCDisplay.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCDisplay)
        Me.relationCounterProgrammiCFiltroDigitale = New Global.System.Data.DataRelation("CounterProgrammiCFiltroDigitale", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCFiltroDigitale.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCFiltroDigitale)
        Me.relationCounterProgrammiCInOutScale = New Global.System.Data.DataRelation("CounterProgrammiCInOutScale", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCInOutScale.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCInOutScale)
        Me.relationCounterProgrammiCInOutScaleB = New Global.System.Data.DataRelation("CounterProgrammiCInOutScaleB", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCInOutScaleB.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCInOutScaleB)
        Me.relationCounterProgrammiCLinearize = New Global.System.Data.DataRelation("CounterProgrammiCLinearize", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCLinearize.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCLinearize)
        Me.relationCounterProgrammiCLinearizeB = New Global.System.Data.DataRelation("CounterProgrammiCLinearizeB", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCLinearizeB.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCLinearizeB)
        Me.relationCounterProgrammiCModInstr = New Global.System.Data.DataRelation("CounterProgrammiCModInstr", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCModInstr.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCModInstr)
        Me.relationCounterProgrammiCRangeLSXHSX = New Global.System.Data.DataRelation("CounterProgrammiCRangeLSXHSX", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCRangeLSXHSX.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCRangeLSXHSX)
        Me.relationCounterProgrammiCRangeLSY = New Global.System.Data.DataRelation("CounterProgrammiCRangeLSY", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCRangeLSY.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCRangeLSY)
        Me.relationCounterProgrammiCRangeTF12 = New Global.System.Data.DataRelation("CounterProgrammiCRangeTF12", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCRangeTF12.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCRangeTF12)
        Me.relationCounterProgrammiCRangeTRX = New Global.System.Data.DataRelation("CounterProgrammiCRangeTRX", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCRangeTRX.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCRangeTRX)
        Me.relationCounterProgrammiCSerialComm = New Global.System.Data.DataRelation("CounterProgrammiCSerialComm", New Global.System.Data.DataColumn() {Me.tableCounterProgrammi.IDProgrammaColumn}, New Global.System.Data.DataColumn() {Me.tableCSerialComm.IDProgrammaColumn}, false)
        Me.Relations.Add(Me.relationCounterProgrammiCSerialComm)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCompatibilityControl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCounterProgrammi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProgrammi() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCAlarm1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCAlarm2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCAlarm3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCAlarm4() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCAnalogOut() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCCounterAB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCDisplay() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCFiltroDigitale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCInOutScale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCInOutScaleB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCLinearize() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCLinearizeB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCModInstr() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCRangeLSXHSX() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCRangeLSY() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCRangeTF12() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCRangeTRX() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCSerialComm() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As InstrProgramDataSet = New InstrProgramDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public ReadOnly Property AdapterManager() As InstrProgramDataSetTableAdapters.TableAdapterManager
        Get
            Return Me.m_TableAdapterManager
        End Get
    End Property
    
    Public Sub FillTableProgrammi()
        Dim sqlProgrammi As New MelroNex.InstrProgramDataSetTableAdapters.ProgrammiTableAdapter
        sqlProgrammi.Fill(My.DataBase.DBInstrConfig.Programmi)
    End Sub
    
    Public Function DeleteProgramma(ByVal IDProgramma As Integer) As Boolean
        Return (Me.m_TableAdapterManager.CounterProgrammiTableAdapter.DeleteProgramma(IDProgramma) = 1)
    End Function
    
    Private Sub TraceDataTable(ByRef dt As DataTable)
        Diagnostics.Trace.WriteLine("Contenuto della tabella " & dt.TableName)
        For Each r As Data.DataRow In dt.Rows
            For Each c As Data.DataColumn In dt.Columns
                Diagnostics.Trace.WriteLine(c.ColumnName & "=" & r(c.ColumnName).ToString)
            Next
        Next
    End Sub
    
    Private Sub InstrProgramDataSet_Initialized(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Initialized
        'definisce l'instanza di TableAdapterManager
        Trace.WriteLine("Istanziamento m_TableAdapterManager")
        Me.m_TableAdapterManager = New InstrProgramDataSetTableAdapters.TableAdapterManager
        With Me.m_TableAdapterManager
            .CompatibilityControlTableAdapter = New InstrProgramDataSetTableAdapters.CompatibilityControlTableAdapter
            .CounterProgrammiTableAdapter = New InstrProgramDataSetTableAdapters.CounterProgrammiTableAdapter
            .CAlarm1TableAdapter = New InstrProgramDataSetTableAdapters.CAlarm1TableAdapter
            .CAlarm2TableAdapter = New InstrProgramDataSetTableAdapters.CAlarm2TableAdapter
            .CAlarm3TableAdapter = New InstrProgramDataSetTableAdapters.CAlarm3TableAdapter
            .CAlarm4TableAdapter = New InstrProgramDataSetTableAdapters.CAlarm4TableAdapter
            .CAnalogOutTableAdapter = New InstrProgramDataSetTableAdapters.CAnalogOutTableAdapter
            .CCounterABTableAdapter = New InstrProgramDataSetTableAdapters.CCounterABTableAdapter
            .CDisplayTableAdapter = New InstrProgramDataSetTableAdapters.CDisplayTableAdapter
            .CFiltroDigitaleTableAdapter = New InstrProgramDataSetTableAdapters.CFiltroDigitaleTableAdapter
            .CInOutScaleTableAdapter = New InstrProgramDataSetTableAdapters.CInOutScaleTableAdapter
            .CInOutScaleBTableAdapter = New InstrProgramDataSetTableAdapters.CInOutScaleBTableAdapter
            .CLinearizeTableAdapter = New InstrProgramDataSetTableAdapters.CLinearizeTableAdapter
            .CLinearizeBTableAdapter = New InstrProgramDataSetTableAdapters.CLinearizeBTableAdapter
            .CModInstrTableAdapter = New InstrProgramDataSetTableAdapters.CModInstrTableAdapter
            .CRangeLSXHSXTableAdapter = New InstrProgramDataSetTableAdapters.CRangeLSXHSXTableAdapter
            .CRangeLSYTableAdapter = New InstrProgramDataSetTableAdapters.CRangeLSYTableAdapter
            .CRangeTF12TableAdapter = New InstrProgramDataSetTableAdapters.CRangeTF12TableAdapter
            .CRangeTRXTableAdapter = New InstrProgramDataSetTableAdapters.CRangeTRXTableAdapter
            .CSerialCommTableAdapter = New InstrProgramDataSetTableAdapters.CSerialCommTableAdapter
        End With
        
    End Sub
    
    Default Public ReadOnly Property GetGenericRowCAlarmX(ByVal alarmNum As Short, ByVal IDProgramma As Integer) As Data.DataRow
        Get
            Select Case alarmNum
                Case 1
                    Return Me.m_TableAdapterManager.CAlarm1TableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case 2
                    Return Me.m_TableAdapterManager.CAlarm2TableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case 3
                    Return Me.m_TableAdapterManager.CAlarm3TableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case 4
                    Return Me.m_TableAdapterManager.CAlarm4TableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
                Case Else
                    Throw New ArgumentOutOfRangeException("modulePos", "Non trovata la tabella corrisondente al modulo indicato")
            End Select
        End Get
    End Property
    
End Class
