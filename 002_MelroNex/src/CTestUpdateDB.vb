' Classifies the program's database by its CompatibilityControl table and records the version
' number it finds there.
Imports System.Data
Imports System.Data.OleDb

Public Class CTestUpdateDB
     Public Enum CompatibilityDBResult As Short
         NoTested
         DBOldVersionVB6
         DBBaseVersion
         DBNewVersion
     End Enum

     Private m_TestDB As InstrProgramDataSet
     ''' <summary>
     ''' Stays -1 until VerifyCompatibilityDB runs, so reading DBVersion before that gives -1.
     ''' </summary>
     Private m_DBVersion As Integer = -1

     Public Sub New(ByVal db As InstrProgramDataSet)
         m_TestDB = db
     End Sub

     ''' <summary>
     ''' A missing table gives DBOldVersionVB6 with version -1, and an empty table gives
     ''' DBBaseVersion with version 10000. Otherwise the result is DBNewVersion with the first row's
     ''' version. NoTested is never returned here.
     ''' </summary>
     Public Function VerifyCompatibilityDB() As CompatibilityDBResult
         If TableDBExist("CompatibilityControl") = False Then
             m_DBVersion = -1
             Return CompatibilityDBResult.DBOldVersionVB6
         End If
         If m_TestDB.AdapterManager.CompatibilityControlTableAdapter.GetData.Count = 0 Then
             m_DBVersion = 10000
             Return CompatibilityDBResult.DBBaseVersion
         End If
         ' This GetData runs its own query again, and only row 0 is used if there are several
         ' rows.
         Dim row As InstrProgramDataSet.CompatibilityControlRow = CType(m_TestDB.AdapterManager.CompatibilityControlTableAdapter.GetData.Rows(0), InstrProgramDataSet.CompatibilityControlRow)
         m_DBVersion = row.m_VersionMyDB
         Return CompatibilityDBResult.DBNewVersion
     End Function

     Public ReadOnly Property DBVersion() As Integer
         Get
             Return m_DBVersion
         End Get
     End Property

     Private Function TableDBExist(ByVal tableName As String) As Boolean
         'Apre la connessione al database
         Using ODBConn As New OleDbConnection(m_TestDB.AdapterManager.Connection.ConnectionString)
             Dim Restrictions() As Object = New Object(3) {}
             Dim schemaTable As DataTable
             Dim rowTable As DataRow

             ODBConn.Open()
             'seleziona le tabelle senza restrizione
             Restrictions(3) = "TABLE"
             schemaTable = ODBConn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Restrictions)
             For Each rowTable In schemaTable.Rows
                 If rowTable.ItemArray(2).ToString = tableName Then Return True
             Next
         End Using

         Return False
     End Function
 End Class
