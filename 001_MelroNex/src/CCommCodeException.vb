''' <summary>
''' Application exception for communication-code errors. Every constructor chains to the
''' two-argument base constructor. The numeric overload pads ErrorNumber to three digits, so 7 gives
''' "CCommCode error 007.".
''' </summary>
Public Class CCommCodeException
    Inherits System.ApplicationException

    Private Const Default_Message As String = "Error CCommCode."
    Private Const ErrorMessageNumber As String = "CCommCode error {0:D3}."


    Public Sub New()
        Me.New(Default_Message, Nothing)

    End Sub

    Public Sub New(ByVal Message As String)
        Me.New(Message, Nothing)
    End Sub
    Public Sub New(ByVal ErrorNumber As Integer)
        Me.New(String.Format(ErrorMessageNumber, ErrorNumber))
    End Sub
    Public Sub New(ByVal ex As Exception)
        MyBase.New(Default_Message, ex)
    End Sub
    Public Sub New(ByVal Message As String, ByVal ex As Exception)
        MyBase.New(Message, ex)
    End Sub
End Class
