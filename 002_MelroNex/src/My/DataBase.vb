' Gives the program one lazily created instrument configuration dataset, reached through
' My.DBInstrConfig. On first access it makes sure the configuration file exists in the application
' folder, copying it from an old-named file or else from a base template. It then builds and fills
' the dataset and caches it for later calls.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Namespace My
<HideModuleName()> _
Public Module DataBase

    Private Const DBProgrammiOLD As String = "\UscUdmProgram.cfg"
    Private Const DBProgrammiInstr As String = "\InstrProgram.cfg"
    Private Const FileBaseDBInstr As String = "\InstrSetup.dll"

    Private m_DBInstrConfig As InstrProgramDataSet


    ''' <summary>
    ''' If neither source file exists, ApplicationException is thrown before anything is cached, so
    ''' the next access tries again.
    ''' </summary>
    Public ReadOnly Property DBInstrConfig() As InstrProgramDataSet
        Get
            If (m_DBInstrConfig Is Nothing) Then
                If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & DBProgrammiInstr) Then
                    '''''''Creazione DBInstr''''''''''''''''''''''''''''''
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & DBProgrammiOLD) Then
                        ' Overwrite is False, which cannot clash here because the target was just
                        ' found missing. The old file takes precedence over the template.
                        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & DBProgrammiOLD, My.Application.Info.DirectoryPath & DBProgrammiInstr, False)
                    Else
                        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & FileBaseDBInstr) Then
                            Throw New ApplicationException("Non trovato file di sistema " & My.Application.Info.DirectoryPath & FileBaseDBInstr)
                        End If
                        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & FileBaseDBInstr, My.Application.Info.DirectoryPath & DBProgrammiInstr, False)
                    End If
                End If
                m_DBInstrConfig = New InstrProgramDataSet
                m_DBInstrConfig.FillTableProgrammi()
            End If
            Return m_DBInstrConfig
        End Get
    End Property

End Module
End Namespace
