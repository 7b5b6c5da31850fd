'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("InstrProgramDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class InstrProgramDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCompatibilityControl As CompatibilityControlDataTable
    
    Private tableCounterProgrammi As CounterProgrammiDataTable
    
    Private tableProgrammi As ProgrammiDataTable
    
    Private tableCAlarm1 As CAlarm1DataTable
    
    Private tableCAlarm2 As CAlarm2DataTable
    
    Private tableCAlarm3 As CAlarm3DataTable
    
    Private tableCAlarm4 As CAlarm4DataTable
    
    Private tableCAnalogOut As CAnalogOutDataTable
    
    Private tableCCounterAB As CCounterABDataTable
    
    Private tableCDisplay As CDisplayDataTable
    
    Private tableCFiltroDigitale As CFiltroDigitaleDataTable
    
    Private tableCInOutScale As CInOutScaleDataTable
    
    Private tableCInOutScaleB As CInOutScaleBDataTable
    
    Private tableCLinearize As CLinearizeDataTable
    
    Private tableCLinearizeB As CLinearizeBDataTable
    
    Private tableCModInstr As CModInstrDataTable
    
    Private tableCRangeLSXHSX As CRangeLSXHSXDataTable
    
    Private tableCRangeLSY As CRangeLSYDataTable
    
    Private tableCRangeTF12 As CRangeTF12DataTable
    
    Private tableCRangeTRX As CRangeTRXDataTable
    
    Private tableCSerialComm As CSerialCommDataTable
    
    Private relationCounterProgrammiCAlarm1 As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCAlarm2 As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCAlarm3 As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCAlarm4 As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCAnalogOut As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCCounterAB As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCDisplay As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCFiltroDigitale As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCInOutScale As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCInOutScaleB As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCLinearize As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCLinearizeB As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCModInstr As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCRangeLSXHSX As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCRangeLSY As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCRangeTF12 As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCRangeTRX As Global.System.Data.DataRelation
    
    Private relationCounterProgrammiCSerialComm As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Private m_TableAdapterManager As InstrProgramDataSetTableAdapters.TableAdapterManager
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("CompatibilityControl")) Is Nothing) Then
                MyBase.Tables.Add(New CompatibilityControlDataTable(ds.Tables("CompatibilityControl")))
            End If
            If (Not (ds.Tables("CounterProgrammi")) Is Nothing) Then
                MyBase.Tables.Add(New CounterProgrammiDataTable(ds.Tables("CounterProgrammi")))
            End If
            If (Not (ds.Tables("Programmi")) Is Nothing) Then
                MyBase.Tables.Add(New ProgrammiDataTable(ds.Tables("Programmi")))
            End If
            If (Not (ds.Tables("CAlarm1")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm1DataTable(ds.Tables("CAlarm1")))
            End If
            If (Not (ds.Tables("CAlarm2")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm2DataTable(ds.Tables("CAlarm2")))
            End If
            If (Not (ds.Tables("CAlarm3")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm3DataTable(ds.Tables("CAlarm3")))
            End If
            If (Not (ds.Tables("CAlarm4")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm4DataTable(ds.Tables("CAlarm4")))
            End If
            If (Not (ds.Tables("CAnalogOut")) Is Nothing) Then
                MyBase.Tables.Add(New CAnalogOutDataTable(ds.Tables("CAnalogOut")))
            End If
            If (Not (ds.Tables("CCounterAB")) Is Nothing) Then
                MyBase.Tables.Add(New CCounterABDataTable(ds.Tables("CCounterAB")))
            End If
            If (Not (ds.Tables("CDisplay")) Is Nothing) Then
                MyBase.Tables.Add(New CDisplayDataTable(ds.Tables("CDisplay")))
            End If
            If (Not (ds.Tables("CFiltroDigitale")) Is Nothing) Then
                MyBase.Tables.Add(New CFiltroDigitaleDataTable(ds.Tables("CFiltroDigitale")))
            End If
            If (Not (ds.Tables("CInOutScale")) Is Nothing) Then
                MyBase.Tables.Add(New CInOutScaleDataTable(ds.Tables("CInOutScale")))
            End If
            If (Not (ds.Tables("CInOutScaleB")) Is Nothing) Then
                MyBase.Tables.Add(New CInOutScaleBDataTable(ds.Tables("CInOutScaleB")))
            End If
            If (Not (ds.Tables("CLinearize")) Is Nothing) Then
                MyBase.Tables.Add(New CLinearizeDataTable(ds.Tables("CLinearize")))
            End If
            If (Not (ds.Tables("CLinearizeB")) Is Nothing) Then
                MyBase.Tables.Add(New CLinearizeBDataTable(ds.Tables("CLinearizeB")))
            End If
            If (Not (ds.Tables("CModInstr")) Is Nothing) Then
                MyBase.Tables.Add(New CModInstrDataTable(ds.Tables("CModInstr")))
            End If
            If (Not (ds.Tables("CRangeLSXHSX")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeLSXHSXDataTable(ds.Tables("CRangeLSXHSX")))
            End If
            If (Not (ds.Tables("CRangeLSY")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeLSYDataTable(ds.Tables("CRangeLSY")))
            End If
            If (Not (ds.Tables("CRangeTF12")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeTF12DataTable(ds.Tables("CRangeTF12")))
            End If
            If (Not (ds.Tables("CRangeTRX")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeTRXDataTable(ds.Tables("CRangeTRX")))
            End If
            If (Not (ds.Tables("CSerialComm")) Is Nothing) Then
                MyBase.Tables.Add(New CSerialCommDataTable(ds.Tables("CSerialComm")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CompatibilityControl() As CompatibilityControlDataTable
        Get
            Return Me.tableCompatibilityControl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CounterProgrammi() As CounterProgrammiDataTable
        Get
            Return Me.tableCounterProgrammi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Programmi() As ProgrammiDataTable
        Get
            Return Me.tableProgrammi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAlarm1() As CAlarm1DataTable
        Get
            Return Me.tableCAlarm1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAlarm2() As CAlarm2DataTable
        Get
            Return Me.tableCAlarm2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAlarm3() As CAlarm3DataTable
        Get
            Return Me.tableCAlarm3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAlarm4() As CAlarm4DataTable
        Get
            Return Me.tableCAlarm4
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAnalogOut() As CAnalogOutDataTable
        Get
            Return Me.tableCAnalogOut
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CCounterAB() As CCounterABDataTable
        Get
            Return Me.tableCCounterAB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CDisplay() As CDisplayDataTable
        Get
            Return Me.tableCDisplay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CFiltroDigitale() As CFiltroDigitaleDataTable
        Get
            Return Me.tableCFiltroDigitale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CInOutScale() As CInOutScaleDataTable
        Get
            Return Me.tableCInOutScale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CInOutScaleB() As CInOutScaleBDataTable
        Get
            Return Me.tableCInOutScaleB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CLinearize() As CLinearizeDataTable
        Get
            Return Me.tableCLinearize
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CLinearizeB() As CLinearizeBDataTable
        Get
            Return Me.tableCLinearizeB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CModInstr() As CModInstrDataTable
        Get
            Return Me.tableCModInstr
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CRangeLSXHSX() As CRangeLSXHSXDataTable
        Get
            Return Me.tableCRangeLSXHSX
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CRangeLSY() As CRangeLSYDataTable
        Get
            Return Me.tableCRangeLSY
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CRangeTF12() As CRangeTF12DataTable
        Get
            Return Me.tableCRangeTF12
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CRangeTRX() As CRangeTRXDataTable
        Get
            Return Me.tableCRangeTRX
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CSerialComm() As CSerialCommDataTable
        Get
            Return Me.tableCSerialComm
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As InstrProgramDataSet = CType(MyBase.Clone,InstrProgramDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("CompatibilityControl")) Is Nothing) Then
                MyBase.Tables.Add(New CompatibilityControlDataTable(ds.Tables("CompatibilityControl")))
            End If
            If (Not (ds.Tables("CounterProgrammi")) Is Nothing) Then
                MyBase.Tables.Add(New CounterProgrammiDataTable(ds.Tables("CounterProgrammi")))
            End If
            If (Not (ds.Tables("Programmi")) Is Nothing) Then
                MyBase.Tables.Add(New ProgrammiDataTable(ds.Tables("Programmi")))
            End If
            If (Not (ds.Tables("CAlarm1")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm1DataTable(ds.Tables("CAlarm1")))
            End If
            If (Not (ds.Tables("CAlarm2")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm2DataTable(ds.Tables("CAlarm2")))
            End If
            If (Not (ds.Tables("CAlarm3")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm3DataTable(ds.Tables("CAlarm3")))
            End If
            If (Not (ds.Tables("CAlarm4")) Is Nothing) Then
                MyBase.Tables.Add(New CAlarm4DataTable(ds.Tables("CAlarm4")))
            End If
            If (Not (ds.Tables("CAnalogOut")) Is Nothing) Then
                MyBase.Tables.Add(New CAnalogOutDataTable(ds.Tables("CAnalogOut")))
            End If
            If (Not (ds.Tables("CCounterAB")) Is Nothing) Then
                MyBase.Tables.Add(New CCounterABDataTable(ds.Tables("CCounterAB")))
            End If
            If (Not (ds.Tables("CDisplay")) Is Nothing) Then
                MyBase.Tables.Add(New CDisplayDataTable(ds.Tables("CDisplay")))
            End If
            If (Not (ds.Tables("CFiltroDigitale")) Is Nothing) Then
                MyBase.Tables.Add(New CFiltroDigitaleDataTable(ds.Tables("CFiltroDigitale")))
            End If
            If (Not (ds.Tables("CInOutScale")) Is Nothing) Then
                MyBase.Tables.Add(New CInOutScaleDataTable(ds.Tables("CInOutScale")))
            End If
            If (Not (ds.Tables("CInOutScaleB")) Is Nothing) Then
                MyBase.Tables.Add(New CInOutScaleBDataTable(ds.Tables("CInOutScaleB")))
            End If
            If (Not (ds.Tables("CLinearize")) Is Nothing) Then
                MyBase.Tables.Add(New CLinearizeDataTable(ds.Tables("CLinearize")))
            End If
            If (Not (ds.Tables("CLinearizeB")) Is Nothing) Then
                MyBase.Tables.Add(New CLinearizeBDataTable(ds.Tables("CLinearizeB")))
            End If
            If (Not (ds.Tables("CModInstr")) Is Nothing) Then
                MyBase.Tables.Add(New CModInstrDataTable(ds.Tables("CModInstr")))
            End If
            If (Not (ds.Tables("CRangeLSXHSX")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeLSXHSXDataTable(ds.Tables("CRangeLSXHSX")))
            End If
            If (Not (ds.Tables("CRangeLSY")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeLSYDataTable(ds.Tables("CRangeLSY")))
            End If
            If (Not (ds.Tables("CRangeTF12")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeTF12DataTable(ds.Tables("CRangeTF12")))
            End If
            If (Not (ds.Tables("CRangeTRX")) Is Nothing) Then
                MyBase.Tables.Add(New CRangeTRXDataTable(ds.Tables("CRangeTRX")))
            End If
            If (Not (ds.Tables("CSerialComm")) Is Nothing) Then
                MyBase.Tables.Add(New CSerialCommDataTable(ds.Tables("CSerialComm")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
