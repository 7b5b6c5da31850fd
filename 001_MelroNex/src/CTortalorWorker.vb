' Wraps BackgroundWorker so that work code can push user-interface updates, each carrying a
' selector, a message and a state object, to handlers on the thread that started the run.
' RunTortalorWorkerAsync captures an AsyncOperation before it starts the base worker.
' UserInterfaceUpdate posts through that operation, WrapperOnUserInterfaceUpdate unpacks the
' posted argument, and OnUserInterfaceUpdate invokes the handlers stored in the component's Events
' list. OnRunWorkerCompleted records the Boolean outcome in Result and ends the operation.
Imports System.ComponentModel
Imports System.Threading


Public Class CTortalorWorker
  Inherits BackgroundWorker
  Private ReadOnly m_UserInterfaceUpdate As SendOrPostCallback
  Private m_AsyncOperation As AsyncOperation
  Private m_Result As Boolean = False
  ''' <summary>
  ''' Shared key under which DoUserInterfaceUpdate handlers are stored in each instance's Events
  ''' list; one key object serves every instance because the list itself is per instance.
  ''' </summary>
  Private Shared ReadOnly m_doUserInterfaceUpdateKey As New Object


  Public Delegate Sub DoUserInterfaceUpdateHandler(ByVal sender As Object, ByVal e As UserInterfaceUpdateEventArgs)

  Public Custom Event DoUserInterfaceUpdate As DoUserInterfaceUpdateHandler
    AddHandler(ByVal value As DoUserInterfaceUpdateHandler)
      Me.Events.AddHandler(m_doUserInterfaceUpdateKey, value)
    End AddHandler
    RemoveHandler(ByVal value As DoUserInterfaceUpdateHandler)
      Me.Events.RemoveHandler(m_doUserInterfaceUpdateKey, value)
    End RemoveHandler
    RaiseEvent(ByVal sender As Object, ByVal e As UserInterfaceUpdateEventArgs)
    End RaiseEvent
  End Event


  Sub New(ByVal workProcedure As DoWorkEventHandler)
    MyBase.New()
    ' Built once, so every post reuses the same callback into WrapperOnUserInterfaceUpdate.
    m_UserInterfaceUpdate = New SendOrPostCallback(AddressOf WrapperOnUserInterfaceUpdate)

    WorkerReportsProgress = True
    WorkerSupportsCancellation = True
    ' Progress and cancellation are enabled so the supplied procedure can call ReportProgress and
    ' check CancellationPending.
    AddHandler Me.DoWork, workProcedure
  End Sub


  Public Sub RunTortalorWorkerAsync()
    RunTortalorWorkerAsync(Nothing)
  End Sub
  Public Sub RunTortalorWorkerAsync(ByVal argument As Object)
    ' Start the asynchronous operation
    m_AsyncOperation = AsyncOperationManager.CreateOperation(Nothing)

    MyBase.RunWorkerAsync(argument)
  End Sub
  Private Sub RunWorkerAsync()
  End Sub
  Private Sub RunWorkerAsync(ByVal argument As Object)
  End Sub


  Protected Overridable Sub OnUserInterfaceUpdate(ByVal e As UserInterfaceUpdateEventArgs)
    Dim handler As DoUserInterfaceUpdateHandler = CType(Me.Events(m_doUserInterfaceUpdateKey), DoUserInterfaceUpdateHandler)
    If handler IsNot Nothing Then
      handler.Invoke(Me, e)
    End If
  End Sub
  Private Sub WrapperOnUserInterfaceUpdate(ByVal arg As Object)
    OnUserInterfaceUpdate(CType(arg, UserInterfaceUpdateEventArgs))
  End Sub
  Sub UserInterfaceUpdate(ByVal msg As String)
    UserInterfaceUpdate(msg, Nothing)
  End Sub
  Sub UserInterfaceUpdate(ByVal msg As String, ByVal userState As Object)
    ' The message-only overloads pass -1 as the selector, and the selector-only overload passes an
    ' empty message.
    UserInterfaceUpdate(-1, msg, userState)
  End Sub
  Sub UserInterfaceUpdate(ByVal selector As Integer, ByVal userState As Object)
    UserInterfaceUpdate(selector, "", userState)
  End Sub
  Sub UserInterfaceUpdate(ByVal selector As Integer, ByVal msg As String, ByVal userState As Object)
    Dim e As New UserInterfaceUpdateEventArgs(selector, msg, userState)
    ' Before RunTortalorWorkerAsync no operation exists, so the handlers run synchronously on the
    ' caller's thread.
    If m_AsyncOperation IsNot Nothing Then
      ' Post queues the handler call without waiting, so the worker carries on before the handlers
      ' have run.
      m_AsyncOperation.Post(m_UserInterfaceUpdate, e)
    Else
      m_UserInterfaceUpdate(e)
    End If
  End Sub


  Protected Overrides Sub OnRunWorkerCompleted(e As System.ComponentModel.RunWorkerCompletedEventArgs)
    If e.Error Is Nothing AndAlso Not e.Cancelled Then
      ' The DoWork procedure must leave a Boolean in e.Result, because any other type makes this
      ' cast throw; an error or a cancellation always gives False.
      Me.m_Result = DirectCast(e.Result, Boolean)
    Else
      Me.m_Result = False
    End If
    If m_AsyncOperation IsNot Nothing Then
      m_AsyncOperation.OperationCompleted()
      ' Cleared so that later UserInterfaceUpdate calls run the handlers synchronously instead of
      ' posting to a completed operation.
      m_AsyncOperation = Nothing
    End If

    ' Called last so that Result is already set when RunWorkerCompleted handlers read it.
    MyBase.OnRunWorkerCompleted(e)
  End Sub


  Public ReadOnly Property Result() As Boolean
    Get
      Return m_Result
    End Get
  End Property
End Class


''' <summary>
''' Read-only payload whose fields are all set once in the constructor; Msg is empty when the
''' selector-only constructor is used.
''' </summary>
Public Class UserInterfaceUpdateEventArgs
  Inherits EventArgs

  Private m_Selector As Integer
  Private m_Msg As String
  Private m_UserState As Object


  Sub New(ByVal selector As Integer, ByVal userState As Object)
    InitClass(selector, "", userState)
  End Sub
  Sub New(ByVal selector As Integer, ByVal msg As String, ByVal userState As Object)
    InitClass(selector, msg, userState)
  End Sub
  Private Sub InitClass(ByVal selector As Integer, ByVal msg As String, ByVal userState As Object)
    m_Selector = selector
    m_Msg = msg
    m_UserState = userState
  End Sub


  Public ReadOnly Property Selector() As Integer
    Get
      Return m_Selector
    End Get
  End Property

  Public ReadOnly Property Msg() As String
    Get
      Return m_Msg
    End Get
  End Property

  Public ReadOnly Property UserState() As Object
    Get
      Return m_UserState
    End Get
  End Property
End Class
