''' <summary>
''' Event data holding one eCommStatus value, set when constructed and exposed read-only through
''' CommStatus.
''' </summary>
Public Class CCommStatusEventArgs
    Inherits System.EventArgs

    Private m_CommStatus As eCommStatus

    Public Sub New(ByVal CommStatus As eCommStatus)
        m_CommStatus = CommStatus

    End Sub
    Public ReadOnly Property CommStatus() As eCommStatus
        Get
            Return m_CommStatus
        End Get
    End Property

End Class
