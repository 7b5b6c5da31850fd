Option Strict Off
Option Explicit On

Namespace InstrProgramDataSetTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class CLinearizeBTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter

        Private _connection As System.Data.OleDb.OleDbConnection

        Private _transaction As System.Data.OleDb.OleDbTransaction

        Private _commandCollection() As System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Friend ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Property Connection() As System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As System.Data.OleDb.OleDbConnection)
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i), System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Property Transaction() As System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set(ByVal value As System.Data.OleDb.OleDbTransaction)
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected ReadOnly Property CommandCollection() As System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CLinearizeB"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("IDProgramma", "IDProgramma")
            tableMapping.ColumnMappings.Add("m_NumSpezzate", "m_NumSpezzate")
            tableMapping.ColumnMappings.Add("m_CoordinateIn00", "m_CoordinateIn00")
            tableMapping.ColumnMappings.Add("m_CoordinateIn01", "m_CoordinateIn01")
            tableMapping.ColumnMappings.Add("m_CoordinateIn02", "m_CoordinateIn02")
            tableMapping.ColumnMappings.Add("m_CoordinateIn03", "m_CoordinateIn03")
            tableMapping.ColumnMappings.Add("m_CoordinateIn04", "m_CoordinateIn04")
            tableMapping.ColumnMappings.Add("m_CoordinateIn05", "m_CoordinateIn05")
            tableMapping.ColumnMappings.Add("m_CoordinateIn06", "m_CoordinateIn06")
            tableMapping.ColumnMappings.Add("m_CoordinateIn07", "m_CoordinateIn07")
            tableMapping.ColumnMappings.Add("m_CoordinateIn08", "m_CoordinateIn08")
            tableMapping.ColumnMappings.Add("m_CoordinateIn09", "m_CoordinateIn09")
            tableMapping.ColumnMappings.Add("m_CoordinateIn10", "m_CoordinateIn10")
            tableMapping.ColumnMappings.Add("m_CoordinateIn11", "m_CoordinateIn11")
            tableMapping.ColumnMappings.Add("m_CoordinateIn12", "m_CoordinateIn12")
            tableMapping.ColumnMappings.Add("m_CoordinateIn13", "m_CoordinateIn13")
            tableMapping.ColumnMappings.Add("m_CoordinateIn14", "m_CoordinateIn14")
            tableMapping.ColumnMappings.Add("m_CoordinateIn15", "m_CoordinateIn15")
            tableMapping.ColumnMappings.Add("m_CoordinateOut00", "m_CoordinateOut00")
            tableMapping.ColumnMappings.Add("m_CoordinateOut01", "m_CoordinateOut01")
            tableMapping.ColumnMappings.Add("m_CoordinateOut02", "m_CoordinateOut02")
            tableMapping.ColumnMappings.Add("m_CoordinateOut03", "m_CoordinateOut03")
            tableMapping.ColumnMappings.Add("m_CoordinateOut04", "m_CoordinateOut04")
            tableMapping.ColumnMappings.Add("m_CoordinateOut05", "m_CoordinateOut05")
            tableMapping.ColumnMappings.Add("m_CoordinateOut06", "m_CoordinateOut06")
            tableMapping.ColumnMappings.Add("m_CoordinateOut07", "m_CoordinateOut07")
            tableMapping.ColumnMappings.Add("m_CoordinateOut08", "m_CoordinateOut08")
            tableMapping.ColumnMappings.Add("m_CoordinateOut09", "m_CoordinateOut09")
            tableMapping.ColumnMappings.Add("m_CoordinateOut10", "m_CoordinateOut10")
            tableMapping.ColumnMappings.Add("m_CoordinateOut11", "m_CoordinateOut11")
            tableMapping.ColumnMappings.Add("m_CoordinateOut12", "m_CoordinateOut12")
            tableMapping.ColumnMappings.Add("m_CoordinateOut13", "m_CoordinateOut13")
            tableMapping.ColumnMappings.Add("m_CoordinateOut14", "m_CoordinateOut14")
            tableMapping.ColumnMappings.Add("m_CoordinateOut15", "m_CoordinateOut15")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `CLinearizeB` WHERE ((`ID` = ?) AND ((? = 1 AND `IDProgramma` IS NULL) OR (`IDProgramma` = ?)) AND ((? = 1 AND `m_NumSpezzate` IS NULL) OR (`m_NumSpezzate` = ?)) AND ((? = 1 AND `m_CoordinateIn00` IS NULL) OR (`m_CoordinateIn00` = ?)) AND ((? = 1 AND `m_CoordinateIn01` IS NULL) OR (`m_CoordinateIn01` = ?)) AND ((? = 1 AND `m_CoordinateIn02` IS NULL) OR (`m_CoordinateIn02` = ?)) AND ((? = 1 AND `m_CoordinateIn03` IS NULL) OR (`m_CoordinateIn03` = ?)) AND ((? = 1 AND `m_CoordinateIn04` IS NULL) OR (`m_CoordinateIn04` = ?)) AND ((? = 1 AND `m_CoordinateIn05` IS NULL) OR (`m_CoordinateIn05` = ?)) AND ((? = 1 AND `m_CoordinateIn06` IS NULL) OR (`m_CoordinateIn06` = ?)) AND ((? = 1 AND `m_CoordinateIn07` IS NULL) OR (`m_CoordinateIn07` = ?)) AND ((? = 1 AND `m_CoordinateIn08` IS NULL) OR (`m_CoordinateIn08` = ?)) AND ((? = 1 AND `m_CoordinateIn09` IS NULL) OR (`m_CoordinateIn09` = ?)) AND ((? = 1 AND `m_CoordinateIn10` IS NULL) OR (`m_CoordinateIn10` = ?)) AND ((? = 1 AND `m_CoordinateIn11` IS NULL) OR (`m_CoordinateIn11` = ?)) AND ((? = 1 AND `m_CoordinateIn12` IS NULL) OR (`m_CoordinateIn12` = ?)) AND ((? = 1 AND `m_CoordinateIn13` IS NULL) OR (`m_CoordinateIn13` = ?)) AND ((? = 1 AND `m_CoordinateIn14` IS NULL) OR (`m_CoordinateIn14` = ?)) AND ((? = 1 AND `m_CoordinateIn15` IS NULL) OR (`m_CoordinateIn15` = ?)) AND ((? = 1 AND `m_CoordinateOut00` IS NULL) OR (`m_CoordinateOut00` = ?)) AND ((? = 1 AND `m_CoordinateOut01` IS NULL) OR (`m_CoordinateOut01` = ?)) AND ((? = 1 AND `m_CoordinateOut02` IS NULL) OR (`m_CoordinateOut02` = ?)) AND ((? = 1 AND `m_CoordinateOut03` IS NULL) OR (`m_CoordinateOut03` = ?)) AND ((? = 1 AND `m_CoordinateOut04` IS NULL) OR (`m_CoordinateOut04` = ?)) AND ((? = 1 AND `m_CoordinateOut05` IS NULL) OR (`m_CoordinateOut05` = ?)) AND ((? = 1 AND `m_CoordinateOut06` IS NULL) OR (`m_CoordinateOut06` = ?)) AND ((? = 1 AND `m_CoordinateOut07` IS NULL) OR (`m_CoordinateOut07` = ?)) AND ((? = 1 AND `m_CoordinateOut08` IS NULL) OR (`m_CoordinateOut08` = ?)) AND ((? = 1 AND `m_CoordinateOut09` IS NULL) OR (`m_CoordinateOut09` = ?)) AND ((? = 1 AND `m_CoordinateOut10` IS NULL) OR (`m_CoordinateOut10` = ?)) AND ((? = 1 AND `m_CoordinateOut11` IS NULL) OR (`m_CoordinateOut11` = ?)) AND ((? = 1 AND `m_CoordinateOut12` IS NULL) OR (`m_CoordinateOut12` = ?)) AND ((? = 1 AND `m_CoordinateOut13` IS NULL) OR (`m_CoordinateOut13` = ?)) AND ((? = 1 AND `m_CoordinateOut14` IS NULL) OR (`m_CoordinateOut14` = ?)) AND ((? = 1 AND `m_CoordinateOut15` IS NULL) OR (`m_CoordinateOut15` = ?)))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_NumSpezzate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_NumSpezzate", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_NumSpezzate", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_NumSpezzate", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn00", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn00", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn01", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn01", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn02", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn02", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn03", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn03", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn04", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn04", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn05", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn05", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn06", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn06", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn07", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn07", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn08", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn08", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn09", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn09", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn10", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn10", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn11", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn11", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn12", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn12", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn13", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn13", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn14", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn14", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn15", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn15", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut00", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut00", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut01", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut01", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut02", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut02", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut03", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut03", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut04", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut04", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut05", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut05", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut06", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut06", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut07", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut07", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut08", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut08", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut09", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut09", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut10", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut10", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut11", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut11", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut12", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut12", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut13", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut13", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut14", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut14", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut15", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut15", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `CLinearizeB` (`IDProgramma`, `m_NumSpezzate`, `m_CoordinateIn00`, `m_CoordinateIn01`, `m_CoordinateIn02`, `m_CoordinateIn03`, `m_CoordinateIn04`, `m_CoordinateIn05`, `m_CoordinateIn06`, `m_CoordinateIn07`, `m_CoordinateIn08`, `m_CoordinateIn09`, `m_CoordinateIn10`, `m_CoordinateIn11`, `m_CoordinateIn12`, `m_CoordinateIn13`, `m_CoordinateIn14`, `m_CoordinateIn15`, `m_CoordinateOut00`, `m_CoordinateOut01`, `m_CoordinateOut02`, `m_CoordinateOut03`, `m_CoordinateOut04`, `m_CoordinateOut05`, `m_CoordinateOut06`, `m_CoordinateOut07`, `m_CoordinateOut08`, `m_CoordinateOut09`, `m_CoordinateOut10`, `m_CoordinateOut11`, `m_CoordinateOut12`, `m_CoordinateOut13`, `m_CoordinateOut14`, `m_CoordinateOut15`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_NumSpezzate", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_NumSpezzate", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn00", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn01", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn02", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn03", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn04", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn05", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn06", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn07", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn08", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn09", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn10", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn11", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn12", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn13", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn14", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn15", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut00", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut01", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut02", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut03", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut04", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut05", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut06", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut07", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut08", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut09", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut10", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut11", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut12", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut13", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut14", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut15", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `CLinearizeB` SET `IDProgramma` = ?, `m_NumSpezzate` = ?, `m_CoordinateIn00` = ?, `m_CoordinateIn01` = ?, `m_CoordinateIn02` = ?, `m_CoordinateIn03` = ?, `m_CoordinateIn04` = ?, `m_CoordinateIn05` = ?, `m_CoordinateIn06` = ?, `m_CoordinateIn07` = ?, `m_CoordinateIn08` = ?, `m_CoordinateIn09` = ?, `m_CoordinateIn10` = ?, `m_CoordinateIn11` = ?, `m_CoordinateIn12` = ?, `m_CoordinateIn13` = ?, `m_CoordinateIn14` = ?, `m_CoordinateIn15` = ?, `m_CoordinateOut00` = ?, `m_CoordinateOut01` = ?, `m_CoordinateOut02` = ?, `m_CoordinateOut03` = ?, `m_CoordinateOut04` = ?, `m_CoordinateOut05` = ?, `m_CoordinateOut06` = ?, `m_CoordinateOut07` = ?, `m_CoordinateOut08` = ?, `m_CoordinateOut09` = ?, `m_CoordinateOut10` = ?, `m_CoordinateOut11` = ?, `m_CoordinateOut12` = ?, `m_CoordinateOut13` = ?, `m_CoordinateOut14` = ?, `m_CoordinateOut15` = ? WHERE ((`ID` = ?) AND ((? = 1 AND `IDProgramma` IS NULL) OR (`IDProgramma` = ?)) AND ((? = 1 AND `m_NumSpezzate` IS NULL) OR (`m_NumSpezzate` = ?)) AND ((? = 1 AND `m_CoordinateIn00` IS NULL) OR (`m_CoordinateIn00` = ?)) AND ((? = 1 AND `m_CoordinateIn01` IS NULL) OR (`m_CoordinateIn01` = ?)) AND ((? = 1 AND `m_CoordinateIn02` IS NULL) OR (`m_CoordinateIn02` = ?)) AND ((? = 1 AND `m_CoordinateIn03` IS NULL) OR (`m_CoordinateIn03` = ?)) AND ((? = 1 AND `m_CoordinateIn04` IS NULL) OR (`m_CoordinateIn04` = ?)) AND ((? = 1 AND `m_CoordinateIn05` IS NULL) OR (`m_CoordinateIn05` = ?)) AND ((? = 1 AND `m_CoordinateIn06` IS NULL) OR (`m_CoordinateIn06` = ?)) AND ((? = 1 AND `m_CoordinateIn07` IS NULL) OR (`m_CoordinateIn07` = ?)) AND ((? = 1 AND `m_CoordinateIn08` IS NULL) OR (`m_CoordinateIn08` = ?)) AND ((? = 1 AND `m_CoordinateIn09` IS NULL) OR (`m_CoordinateIn09` = ?)) AND ((? = 1 AND `m_CoordinateIn10` IS NULL) OR (`m_CoordinateIn10` = ?)) AND ((? = 1 AND `m_CoordinateIn11` IS NULL) OR (`m_CoordinateIn11` = ?)) AND ((? = 1 AND `m_CoordinateIn12` IS NULL) OR (`m_CoordinateIn12` = ?)) AND ((? = 1 AND `m_CoordinateIn13` IS NULL) OR (`m_CoordinateIn13` = ?)) AND ((? = 1 AND `m_CoordinateIn14` IS NULL) OR (`m_CoordinateIn14` = ?)) AND ((? = 1 AND `m_CoordinateIn15` IS NULL) OR (`m_CoordinateIn15` = ?)) AND ((? = 1 AND `m_CoordinateOut00` IS NULL) OR (`m_CoordinateOut00` = ?)) AND ((? = 1 AND `m_CoordinateOut01` IS NULL) OR (`m_CoordinateOut01` = ?)) AND ((? = 1 AND `m_CoordinateOut02` IS NULL) OR (`m_CoordinateOut02` = ?)) AND ((? = 1 AND `m_CoordinateOut03` IS NULL) OR (`m_CoordinateOut03` = ?)) AND ((? = 1 AND `m_CoordinateOut04` IS NULL) OR (`m_CoordinateOut04` = ?)) AND ((? = 1 AND `m_CoordinateOut05` IS NULL) OR (`m_CoordinateOut05` = ?)) AND ((? = 1 AND `m_CoordinateOut06` IS NULL) OR (`m_CoordinateOut06` = ?)) AND ((? = 1 AND `m_CoordinateOut07` IS NULL) OR (`m_CoordinateOut07` = ?)) AND ((? = 1 AND `m_CoordinateOut08` IS NULL) OR (`m_CoordinateOut08` = ?)) AND ((? = 1 AND `m_CoordinateOut09` IS NULL) OR (`m_CoordinateOut09` = ?)) AND ((? = 1 AND `m_CoordinateOut10` IS NULL) OR (`m_CoordinateOut10` = ?)) AND ((? = 1 AND `m_CoordinateOut11` IS NULL) OR (`m_CoordinateOut11` = ?)) AND ((? = 1 AND `m_CoordinateOut12` IS NULL) OR (`m_CoordinateOut12` = ?)) AND ((? = 1 AND `m_CoordinateOut13` IS NULL) OR (`m_CoordinateOut13` = ?)) AND ((? = 1 AND `m_CoordinateOut14` IS NULL) OR (`m_CoordinateOut14` = ?)) AND ((? = 1 AND `m_CoordinateOut15` IS NULL) OR (`m_CoordinateOut15` = ?)))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_NumSpezzate", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_NumSpezzate", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn00", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn01", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn02", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn03", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn04", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn05", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn06", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn07", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn08", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn09", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn10", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn11", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn12", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn13", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn14", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateIn15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn15", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut00", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut01", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut02", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut03", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut04", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut05", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut06", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut07", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut08", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut09", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut10", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut11", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut12", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut13", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut14", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("m_CoordinateOut15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut15", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_NumSpezzate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_NumSpezzate", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_NumSpezzate", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_NumSpezzate", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn00", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn00", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn01", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn01", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn02", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn02", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn03", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn03", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn04", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn04", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn05", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn05", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn06", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn06", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn07", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn07", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn08", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn08", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn09", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn09", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn10", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn10", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn11", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn11", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn12", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn12", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn13", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn13", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn14", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn14", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateIn15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn15", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateIn15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateIn15", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut00", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut00", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut00", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut01", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut01", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut01", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut02", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut02", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut02", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut03", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut03", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut03", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut04", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut04", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut04", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut05", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut05", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut05", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut06", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut06", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut06", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut07", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut07", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut07", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut08", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut08", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut08", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut09", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut09", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut09", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut10", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut10", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut10", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut11", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut11", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut11", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut12", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut12", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut12", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut13", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut13", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut13", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut14", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut14", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut14", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_m_CoordinateOut15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut15", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_m_CoordinateOut15", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "m_CoordinateOut15", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.InstrProgramConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(1) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        CLinearizeB.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            CLinearizeB"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        CLinearizeB.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            CLinearizeB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (IDProgramma = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("IDProgramma", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IDProgramma", System.Data.DataRowVersion.Current, False, Nothing))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Fill(ByVal dataTable As InstrProgramDataSet.CLinearizeBDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function GetData() As InstrProgramDataSet.CLinearizeBDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As InstrProgramDataSet.CLinearizeBDataTable = New InstrProgramDataSet.CLinearizeBDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, False)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function FillByIDProgramma(ByVal dataTable As InstrProgramDataSet.CLinearizeBDataTable, ByVal IDProgramma As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (IDProgramma.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(IDProgramma.Value, Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function GetDataByIDProgramma(ByVal IDProgramma As Global.System.Nullable(Of Integer)) As InstrProgramDataSet.CLinearizeBDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (IDProgramma.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(IDProgramma.Value, Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As InstrProgramDataSet.CLinearizeBDataTable = New InstrProgramDataSet.CLinearizeBDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataTable As InstrProgramDataSet.CLinearizeBDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataSet As InstrProgramDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "CLinearizeB")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Delete(ByVal Original_ID As Integer, ByVal Original_IDProgramma As Global.System.Nullable(Of Integer), ByVal Original_m_NumSpezzate As Global.System.Nullable(Of Short), ByVal Original_m_CoordinateIn00 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn01 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn02 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn03 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn04 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn05 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn06 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn07 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn08 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn09 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn10 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn11 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn12 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn13 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn14 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn15 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut00 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut01 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut02 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut03 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut04 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut05 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut06 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut07 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut08 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut09 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut10 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut11 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut12 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut13 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut14 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut15 As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ID, Integer)
            If (Original_IDProgramma.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_IDProgramma.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Original_m_NumSpezzate.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_m_NumSpezzate.Value, Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn00.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_m_CoordinateIn00.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn01.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_m_CoordinateIn01.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn02.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_m_CoordinateIn02.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn03.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_m_CoordinateIn03.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn04.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_m_CoordinateIn04.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn05.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_m_CoordinateIn05.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn06.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_m_CoordinateIn06.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn07.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_m_CoordinateIn07.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn08.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_m_CoordinateIn08.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn09.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_m_CoordinateIn09.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn10.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(Original_m_CoordinateIn10.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn11.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(Original_m_CoordinateIn11.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn12.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(Original_m_CoordinateIn12.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn13.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(Original_m_CoordinateIn13.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn14.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(Original_m_CoordinateIn14.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn15.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(Original_m_CoordinateIn15.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut00.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(Original_m_CoordinateOut00.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut01.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(Original_m_CoordinateOut01.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut02.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(Original_m_CoordinateOut02.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut03.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(Original_m_CoordinateOut03.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut04.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(Original_m_CoordinateOut04.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut05.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(Original_m_CoordinateOut05.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut06.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(Original_m_CoordinateOut06.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut07.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(Original_m_CoordinateOut07.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut08.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(Original_m_CoordinateOut08.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut09.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(Original_m_CoordinateOut09.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut10.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(Original_m_CoordinateOut10.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut11.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(Original_m_CoordinateOut11.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut12.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(Original_m_CoordinateOut12.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut13.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(Original_m_CoordinateOut13.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut14.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(Original_m_CoordinateOut14.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut15.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(Original_m_CoordinateOut15.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Insert(ByVal IDProgramma As Global.System.Nullable(Of Integer), ByVal m_NumSpezzate As Global.System.Nullable(Of Short), ByVal m_CoordinateIn00 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn01 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn02 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn03 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn04 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn05 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn06 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn07 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn08 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn09 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn10 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn11 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn12 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn13 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn14 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn15 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut00 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut01 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut02 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut03 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut04 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut05 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut06 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut07 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut08 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut09 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut10 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut11 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut12 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut13 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut14 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut15 As Global.System.Nullable(Of Integer)) As Integer
            If (IDProgramma.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IDProgramma.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (m_NumSpezzate.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(m_NumSpezzate.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn00.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(m_CoordinateIn00.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn01.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(m_CoordinateIn01.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn02.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(m_CoordinateIn02.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn03.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(m_CoordinateIn03.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn04.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(m_CoordinateIn04.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn05.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(m_CoordinateIn05.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn06.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(m_CoordinateIn06.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn07.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(m_CoordinateIn07.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn08.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(m_CoordinateIn08.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn09.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(m_CoordinateIn09.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn10.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(m_CoordinateIn10.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn11.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(m_CoordinateIn11.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn12.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(m_CoordinateIn12.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn13.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(m_CoordinateIn13.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn14.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(m_CoordinateIn14.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn15.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(m_CoordinateIn15.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut00.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(m_CoordinateOut00.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut01.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(m_CoordinateOut01.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut02.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(m_CoordinateOut02.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut03.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(m_CoordinateOut03.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut04.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(m_CoordinateOut04.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut05.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(m_CoordinateOut05.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut06.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(m_CoordinateOut06.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut07.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(m_CoordinateOut07.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut08.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(m_CoordinateOut08.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut09.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(m_CoordinateOut09.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut10.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(m_CoordinateOut10.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut11.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(m_CoordinateOut11.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut12.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(m_CoordinateOut12.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut13.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(m_CoordinateOut13.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut14.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(m_CoordinateOut14.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut15.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(m_CoordinateOut15.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Overloads Function Update(ByVal IDProgramma As Global.System.Nullable(Of Integer), ByVal m_NumSpezzate As Global.System.Nullable(Of Short), ByVal m_CoordinateIn00 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn01 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn02 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn03 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn04 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn05 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn06 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn07 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn08 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn09 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn10 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn11 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn12 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn13 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn14 As Global.System.Nullable(Of Integer), ByVal m_CoordinateIn15 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut00 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut01 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut02 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut03 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut04 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut05 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut06 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut07 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut08 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut09 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut10 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut11 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut12 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut13 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut14 As Global.System.Nullable(Of Integer), ByVal m_CoordinateOut15 As Global.System.Nullable(Of Integer), ByVal Original_ID As Integer, ByVal Original_IDProgramma As Global.System.Nullable(Of Integer), ByVal Original_m_NumSpezzate As Global.System.Nullable(Of Short), ByVal Original_m_CoordinateIn00 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn01 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn02 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn03 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn04 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn05 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn06 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn07 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn08 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn09 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn10 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn11 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn12 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn13 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn14 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateIn15 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut00 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut01 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut02 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut03 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut04 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut05 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut06 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut07 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut08 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut09 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut10 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut11 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut12 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut13 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut14 As Global.System.Nullable(Of Integer), ByVal Original_m_CoordinateOut15 As Global.System.Nullable(Of Integer)) As Integer
            If (IDProgramma.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(IDProgramma.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (m_NumSpezzate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(m_NumSpezzate.Value, Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn00.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(m_CoordinateIn00.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn01.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(m_CoordinateIn01.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn02.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(m_CoordinateIn02.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn03.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(m_CoordinateIn03.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn04.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(m_CoordinateIn04.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn05.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(m_CoordinateIn05.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn06.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(m_CoordinateIn06.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn07.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(m_CoordinateIn07.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn08.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(m_CoordinateIn08.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn09.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(m_CoordinateIn09.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn10.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(m_CoordinateIn10.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn11.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(m_CoordinateIn11.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn12.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(m_CoordinateIn12.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn13.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(m_CoordinateIn13.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn14.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(m_CoordinateIn14.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateIn15.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(m_CoordinateIn15.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut00.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(m_CoordinateOut00.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut01.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(m_CoordinateOut01.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut02.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(m_CoordinateOut02.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut03.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(m_CoordinateOut03.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut04.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(m_CoordinateOut04.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut05.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(m_CoordinateOut05.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut06.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(m_CoordinateOut06.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut07.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(m_CoordinateOut07.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut08.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(m_CoordinateOut08.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut09.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(m_CoordinateOut09.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut10.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(m_CoordinateOut10.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut11.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(m_CoordinateOut11.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut12.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(m_CoordinateOut12.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut13.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(m_CoordinateOut13.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut14.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(m_CoordinateOut14.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (m_CoordinateOut15.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(m_CoordinateOut15.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_ID, Integer)
            If (Original_IDProgramma.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_IDProgramma.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Original_m_NumSpezzate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_m_NumSpezzate.Value, Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn00.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_m_CoordinateIn00.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn01.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_m_CoordinateIn01.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn02.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_m_CoordinateIn02.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn03.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_m_CoordinateIn03.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn04.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_m_CoordinateIn04.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn05.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_m_CoordinateIn05.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn06.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_m_CoordinateIn06.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn07.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_m_CoordinateIn07.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn08.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_m_CoordinateIn08.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn09.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_m_CoordinateIn09.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn10.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_m_CoordinateIn10.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn11.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_m_CoordinateIn11.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn12.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_m_CoordinateIn12.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn13.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_m_CoordinateIn13.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn14.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_m_CoordinateIn14.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateIn15.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_m_CoordinateIn15.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut00.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_m_CoordinateOut00.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut01.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_m_CoordinateOut01.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut02.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_m_CoordinateOut02.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut03.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_m_CoordinateOut03.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut04.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_m_CoordinateOut04.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut05.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_m_CoordinateOut05.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut06.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_m_CoordinateOut06.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut07.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_m_CoordinateOut07.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut08.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_m_CoordinateOut08.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut09.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_m_CoordinateOut09.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut10.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_m_CoordinateOut10.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut11.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_m_CoordinateOut11.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut12.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_m_CoordinateOut12.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut13.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_m_CoordinateOut13.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut14.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_m_CoordinateOut14.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_m_CoordinateOut15.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_m_CoordinateOut15.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function
    End Class

End Namespace
