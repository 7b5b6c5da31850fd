Imports System.IO
Imports System.Reflection

''' <summary>
''' Starts the program's shared state once per test run, as MyApplication does: the resource set and a
''' fresh InstrProgram.cfg copied from the template on the first database read.
''' </summary>
Public Module TestProgram
    Private m_Started As Boolean = False

    Public ReadOnly Property Folder As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    Public Sub Start()
        If m_Started Then Return
        m_Started = True
        CWelneRelGlobal.InitResourceAssembly("MelroNex.risorse", GetType(CGestioneProgrammi).Assembly)
        File.Delete(Path.Combine(Folder, "InstrProgram.cfg"))
        Dim db = Global.MelroNex.My.DataBase.DBInstrConfig
    End Sub

    ''' <summary>FMain's own CreateNewIDProgramma.</summary>
    Public Function CreateNewIDProgramma() As Integer
        Using main As New FMain
            Return CInt(GetType(FMain).GetMethod("CreateNewIDProgramma", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, Nothing))
        End Using
    End Function
End Module
