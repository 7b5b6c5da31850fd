Imports System.IO

Namespace My

    Partial Friend Class MyApplication

        ' Set currently supported UI cultures
        Public SupportedCulture() As String = {"it", "de", "en", "fr", "es"}

        ' Member variable to track whether help file is present for current culture
        Dim m_HelpFilePath As String = Nothing

        Public ReadOnly Property HelpFilePath() As String
            Get
                ' See whether UI culture is supported
                Dim CultureIndex As Integer = 0
                ' Matching is by substring and the first hit wins, so "de-CH" picks "de". Changing
                ' the array order changes which folder is chosen.
                For CultureIndex = 0 To My.Application.SupportedCulture.GetUpperBound(0)
                    ' Check whether supported culture is in current culture name
                    If System.Globalization.CultureInfo.CurrentUICulture.Name.IndexOf(SupportedCulture(CultureIndex)) <> -1 Then
                        Exit For
                    End If
                Next
                ' Default to english
                If CultureIndex > My.Application.SupportedCulture.GetUpperBound(0) Then
                    ' Index 2 is "en" in SupportedCulture. Reordering the array moves this
                    ' fallback. Without a match the loop leaves CultureIndex one past the upper
                    ' bound.
                    CultureIndex = 2
                End If
                ' Look for help file under app directory, in the folder
                ' of the supported culture (e.g. de)
                Dim helpDir As String = Path.Combine(My.Application.Info.DirectoryPath, SupportedCulture(CultureIndex))
                If Directory.Exists(helpDir) Then
                    ' The file is looked for as <culture folder>\<AssemblyName>Help.chm.
                    Dim helpPath As String = Path.Combine(helpDir, My.Application.Info.AssemblyName) & "Help.chm"
                    If File.Exists(helpPath) Then
                        Return helpPath
                    End If
                End If
                ' None found with these searches - return empty string
                Return ""
            End Get
        End Property


        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean

            ' AutoFlush is set before any write so the log is complete even if startup stops
            ' early.
            Trace.AutoFlush = True
            ' The relative path puts the log in the current working directory, which may not be
            ' the program folder. A new StreamWriter overwrites the previous log.
            Trace.Listeners.Add(New TextWriterTraceListener(New StreamWriter(My.Application.Info.AssemblyName + ".dbg")))
            Trace.WriteLine(String.Format("Inizio {0} {1}", My.Application.Info.AssemblyName, My.Application.Info.Version.ToString))

            Trace.WriteLine(String.Format("CurrentCulture è {0}.", System.Globalization.CultureInfo.CurrentUICulture.Name))
            ' Inizializza le risorse della libreria WelneRel
            CWelneRelGlobal.InitResourceAssembly("MelroNex.risorse", System.Reflection.Assembly.GetExecutingAssembly)

            Trace.WriteLine("Inizializzazione risorse eseguita")

            ' The path is computed once here. The property itself searches the disk again on every
            ' read.
            FWizardBase.HelpFilePath = My.Application.HelpFilePath
            ' This must be set before MyBase.OnInitialize, which starts the splash screen.
            Me.MinimumSplashScreenDisplayTime = 3000

            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        '-------------------------------------------------------------------------------
        ' L'evento Startup permette di eseguire delle istruzioni prima che
        ' la finestra principale venga caricata
        ' Per gestire questo frangente occorre che l'evento sia dichiarato in modo 
        'esplicito
        '-------------------------------------------------------------------------------
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Trace.WriteLine("MyApplication_Startup()")

            Dim Test As New CTestUpdateDB(DBInstrConfig)

            ' Upgrades are chained. A VB6 database first becomes base, then 10000. Each step
            ' assumes the previous one has run.
            Select Case Test.VerifyCompatibilityDB
                Case CTestUpdateDB.CompatibilityDBResult.DBOldVersionVB6
                    Trace.WriteLine("DB versione VB6")
                    UpdateDBVB6ToBaseVersion()
                    UpdateDBBaseToVersion10000()
                Case CTestUpdateDB.CompatibilityDBResult.DBBaseVersion
                    Trace.WriteLine("DB versione base")
                    UpdateDBBaseToVersion10000()
                Case CTestUpdateDB.CompatibilityDBResult.DBNewVersion
                    Select Case Test.DBVersion
                        Case 10000
                            ' Esegui conversione da versione 1 a versione successiva
                        Case 10001
                            ' Esegui conversione da versione 2 a versione successiva
                    End Select
            End Select
        End Sub

        'Esegui conversione da DB di versione VB6 a DB base (senza variazioni
        ' di informazioni)
        Private Sub UpdateDBVB6ToBaseVersion()
            Trace.WriteLine("Aggiornamento DB da versione VB6 a versione base")
            ' Importa la tabella CompatibilityControl perchè non esisteva nel DB della versione VB6
            Trace.Assert(CWelneRelGlobal.DBCopyTable(My.Application.Info.DirectoryPath & "\InstrSetup.dll", My.Application.Info.DirectoryPath & "\InstrProgram.cfg", "CompatibilityControl"), "Impossibile aggiornare il DB con la tabella CompatibilityControl")
            ' Cancella la tabella perchè non contiene informazioni
            ' Necessario fare il DELETE senza passare dai dataset perchè gli adapter di 
            ' versione 0 nella tabella CompatibilityControl non funzionano in quanto le 
            ' colonne sono disallineate
            Using DBConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & My.Application.Info.DirectoryPath & "\InstrProgram.cfg; Jet OLEDB:Database Password=;")
                ' The DELETE leaves CompatibilityControl empty, so the row added by
                ' UpdateDBBaseToVersion10000 is the only version row.
                Using Command As New OleDb.OleDbCommand("DELETE * FROM CompatibilityControl;")
                    Command.Connection = DBConn
                    DBConn.Open()
                    Command.ExecuteNonQuery()
                    DBConn.Close()
                End Using
            End Using
        End Sub

        ' Esegui conversione da DB di versione base a DB di versione 10000
        ' i valori dei campi DigitalPoint cambiano perchè prima erano negativi, ora,
        ' invece, i digitalpoint sono positivi e determinati nel seguente modo:
        ' digital point=1    DigitalPoint<65536 (0x0001 <= dp <= 0xFFFF)
        ' digital point=0    DigitalPoint>=65536 (0x00010000 <=dp <= 0xFFFFFFFF)
        Private Sub UpdateDBBaseToVersion10000()
            Trace.WriteLine("Aggiornamento DB da versione base a versione 10000")

            ' Aggiungi riga per dichiarare la versione del DB
            Dim CompatibilityRow As InstrProgramDataSet.CompatibilityControlRow
            ' The version row is saved before the digital point conversion begins.
            CompatibilityRow = DBInstrConfig.CompatibilityControl.NewCompatibilityControlRow
            CompatibilityRow.m_VersionMyDB = 10000
            CompatibilityRow.m_ValidVersionSW = 1000
            DBInstrConfig.CompatibilityControl.AddCompatibilityControlRow(CompatibilityRow)
            DBInstrConfig.AdapterManager.CompatibilityControlTableAdapter.Update(DBInstrConfig.CompatibilityControl)

            ' Variabili per il trasferimento dei dati dalle tabelle
            Dim InOutScaleRow As InstrProgramDataSet.CInOutScaleRow
            Dim InOutScaleBRow As InstrProgramDataSet.CInOutScaleBRow
            Dim CounterABRow As InstrProgramDataSet.CCounterABRow

            ' Each row is saved as soon as it is converted. A failure partway leaves earlier rows
            ' converted while later ones keep the old values.
            Using rowEnum As IEnumerator(Of InstrProgramDataSet.CInOutScaleRow) = DBInstrConfig.AdapterManager.CInOutScaleTableAdapter.GetData().GetEnumerator
                While (rowEnum.MoveNext() = True)
                    InOutScaleRow = rowEnum.Current
                    InOutScaleRow.m_ElectricDigitalPoint = ConvertiDigitalPoint(InOutScaleRow.m_ElectricDigitalPoint)
                    InOutScaleRow.m_MeasureDigitalPoint = ConvertiDigitalPoint(InOutScaleRow.m_MeasureDigitalPoint)
                    DBInstrConfig.AdapterManager.CInOutScaleTableAdapter.Update(InOutScaleRow)
                End While
            End Using
            Using rowEnum1 As IEnumerator(Of InstrProgramDataSet.CInOutScaleBRow) = DBInstrConfig.AdapterManager.CInOutScaleBTableAdapter.GetData().GetEnumerator
                While (rowEnum1.MoveNext() = True)
                    InOutScaleBRow = rowEnum1.Current
                    InOutScaleBRow.m_ElectricDigitalPoint = ConvertiDigitalPoint(InOutScaleBRow.m_ElectricDigitalPoint)
                    InOutScaleBRow.m_MeasureDigitalPoint = ConvertiDigitalPoint(InOutScaleBRow.m_MeasureDigitalPoint)
                    DBInstrConfig.AdapterManager.CInOutScaleBTableAdapter.Update(InOutScaleBRow)
                End While
            End Using
            ' CCounterAB holds five digital point fields, and all of them go through the same
            ' conversion.
            Using rowEnum2 As IEnumerator(Of InstrProgramDataSet.CCounterABRow) = DBInstrConfig.AdapterManager.CCounterABTableAdapter.GetData().GetEnumerator
                While (rowEnum2.MoveNext() = True)
                    CounterABRow = rowEnum2.Current
                    CounterABRow.m_ElectricDigitalPoint = ConvertiDigitalPoint(CounterABRow.m_ElectricDigitalPoint)
                    CounterABRow.m_MeasureDigitalPointCounterA = ConvertiDigitalPoint(CounterABRow.m_MeasureDigitalPointCounterA)
                    CounterABRow.m_CounterADigitalPoint = ConvertiDigitalPoint(CounterABRow.m_CounterADigitalPoint)
                    CounterABRow.m_MeasureDigitalPointCounterB = ConvertiDigitalPoint(CounterABRow.m_MeasureDigitalPointCounterB)
                    CounterABRow.m_CounterBDigitalPoint = ConvertiDigitalPoint(CounterABRow.m_CounterBDigitalPoint)
                    DBInstrConfig.AdapterManager.CCounterABTableAdapter.Update(CounterABRow)
                End While
            End Using
        End Sub

        ' Converte il valore della Digital Point additivo al corrispondente valore del vecchio programma (Digital point negativo)
        Private Function ConvertiDigitalPoint(ByVal dp As Integer) As Integer
            If dp >= &H10000 Then
                ' Values of 65536 and above map as 65541 - dp, so 0x10000 (65536) becomes 5 and
                ' 0x10001 (65537) becomes 4. This is not a no-op, so running the conversion twice
                ' changes the stored values again.
                Return 65541 - dp
            Else
                ' Values below 65536 map as 5 - dp, so 1 becomes 4 and 3 becomes 2.
                Return 5 - dp
            End If
        End Function
    End Class

End Namespace
