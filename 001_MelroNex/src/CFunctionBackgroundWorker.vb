' Runs a DoWork handler on a BackgroundWorker but makes the call synchronous: ExecuteFunction
' starts the work, then pumps the message loop with Application.DoEvents until the worker stops or
' the time-out elapses. The RunWorkerCompleted handler, processed during that loop, stores the
' outcome in m_Result, which ExecuteFunction returns.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Windows.Forms

Public Class CFunctionBackgroundWorker
#Region " private variable "
    Private m_Result As Object = Nothing

    ''' <summary>
    ''' Time-out in milliseconds, compared against Clock.TickCount.
    ''' </summary>
    Private m_TimeOutOperation As Integer = 0
    Private WithEvents m_Worker As BackgroundWorker

#End Region

#Region " private member "
    Public Sub New(ByVal progressChangedSub As System.ComponentModel.ProgressChangedEventHandler, _
                   ByVal timeOutOperation As Integer)
        MyBase.New()
        m_Worker = New BackgroundWorker
        If (progressChangedSub IsNot Nothing) Then
            m_Worker.WorkerReportsProgress = True
            AddHandler m_Worker.ProgressChanged, progressChangedSub
        End If
        m_Worker.WorkerSupportsCancellation = True
        m_TimeOutOperation = timeOutOperation
    End Sub

    ''' <summary>
    ''' On time-out the worker keeps running and the value returned is whatever m_Result already
    ''' held, Nothing on first use. An error comes back as the Exception object itself, so callers
    ''' must check its type.
    ''' </summary>
    Public Function ExecuteFunction(ByVal doWorkSub As DoWorkEventHandler, ByVal param As Object) As Object
        AddHandler m_Worker.DoWork, doWorkSub
        m_Worker.RunWorkerAsync(param)


        Dim haInteractionTime As Integer = My.Computer.Clock.TickCount + m_TimeOutOperation
        While (m_Worker.IsBusy) And (My.Computer.Clock.TickCount < haInteractionTime)
            Application.DoEvents()
        End While

        ' Detaching the handler keeps the next call from running this call's handler as well.
        RemoveHandler m_Worker.DoWork, doWorkSub
        Return Me.Result
    End Function
#End Region

#Region " public property "
    Public ReadOnly Property Result() As Object
        Get
            Return m_Result
        End Get
    End Property
#End Region

#Region " public function "
    Public Sub CancelAsync()
        m_Worker.CancelAsync()
    End Sub
#End Region

#Region " event handler "
    Private Sub RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles m_Worker.RunWorkerCompleted
        ' Cancellation yields Nothing, the same as an absent result.
        If (e.Error IsNot Nothing) Then
            m_Result = e.Error
        ElseIf (e.Cancelled) Then
            'errore cancella.
            m_Result = Nothing
        Else
            m_Result = e.Result
        End If
    End Sub
#End Region

End Class
