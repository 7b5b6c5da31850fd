Imports System.Runtime.InteropServices

Partial Public Class CCommCode

#Region "Strutture di utility per la comunicazione seriale"

    'COMMTIMEOUTS: definisce structure della porta seriale
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Private Structure COMMTIMEOUTS
        ''' <summary>
        ''' Five 32-bit fields in Win32 order. SetCommTimeouts reads them by position, so the order
        ''' must not change.
        ''' </summary>
        Dim ReadIntervalTimeout As Integer          'Maximum time between read chars.
        Dim ReadTotalTimeoutMultiplier As Integer   'Multiplier of characters.
        Dim ReadTotalTimeoutConstant As Integer     'Constant in milliseconds.
        Dim WriteTotalTimeoutMultiplier As Integer  'Multiplier of characters.
        Dim WriteTotalTimeoutConstant As Integer    'Constant in milliseconds.
    End Structure

    'DCB: strutture di descrizione della periferica di comunicazione
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Private Structure DCB
        'Questa è una versione della strutture dcb conforma al NT4.0x
        'definizione dei bitcampo e della loro utilration
        Public DCBlength As Integer
        Public BaudRate As Integer
        ''' <summary>
        ''' Packed DCB bit field: &amp;H2 parity check, &amp;H30 DTR control, &amp;H3000 RTS
        ''' control, &amp;H4000 abort on error.
        ''' </summary>
        Public CampoBits As Integer
        ''' <summary>
        ''' With Pack 1 and this field order, the structure is 28 bytes, the native DCB size.
        ''' </summary>
        Public wReserved As Short                   'not currently used
        Public XonLim As Short                      'transmit XON threshold
        Public XoffLim As Short                     'transmit XOFF threshold
        Public ByteSize As Byte                     'number of bits/byte, 4-8
        Public Parity As Byte                       'parity
        Public StopBits As Byte                     '0,1,2 = 1, 1.5, 2
        Public XonChar As Byte                      'Specifies the value of the XON character for both transmission and reception
        Public XoffChar As Byte                     'Specifies the value of the XOFF character for both transmission and reception
        Public ErrorChar As Byte                    'Specifies the value of the character used to replace bytes received with a parity error
        Public EofChar As Byte                      'Specifies the value of the character used to signal the end of data.
        Public EvtChar As Byte                      'Specifies the value of the character used signal an event
        Public wReserved1 As Short                  'reserved; do not use
    End Structure

    'OVERLAPPED: strutture del sistema per il gestore di comunicazione seriale
    <StructLayout(LayoutKind.Sequential, Pack:=1)> _
    Private Structure OVERLAPPED
        ''' <summary>
        ''' The pointer-sized fields make the size follow process bitness. The constructor sizes the
        ''' unmanaged blocks with Marshal.SizeOf accordingly.
        ''' </summary>
        Dim Internal As UIntPtr
        Dim InternalHigh As UIntPtr
        Dim Offset As UInteger
        Dim OffsetHigh As UInteger
        Dim hEvent As IntPtr
    End Structure
#End Region

#Region "Costanti esposte delle esecuzioni del software"
    'codici per la funzione win32api EscapeCommFunction()
    Private Enum Lines
        ''' <summary>
        ''' Function codes for EscapeCommFunction. The DTR and RTS setters use the Set and Clear
        ''' pairs.
        ''' </summary>
        SetBreak = 8   'ESCAPE_SETBREAK
        ClearBreak = 9 'ESCAPE_CLEARBREAK
        SetRts = &H3   '0x3
        ClearRts = &H4 '0x4
        SetDtr = &H5   '0x5
        ClearDtr = &H6 '0x6
        ResetDev = &H7 '0x7
    End Enum
#End Region

#Region "Metodi da implementare a carico degli ereditanti"
    Public Overridable Property Timeout() As Integer
        Get
            ' In milliseconds. With the multiplier left at 0, it bounds a whole fixed-count read.
            Return Me.m_Timeout.ReadTotalTimeoutConstant
        End Get
        Set(ByVal value As Integer)
            Me.m_Timeout.ReadTotalTimeoutConstant = value

            'se la porta è aperta, effettua il cambiamento
            'altrimenti sarà eseguito al seguente "open"
            If Me.m_hCommFile <> -1 Then
                ' While open, the whole m_Timeout is applied and the pending read is aborted, so
                ' the read thread re-arms under the new limits. While closed, the value is only
                ' stored, because StartComm opens with its own zeroed timeouts.
                SetCommTimeouts(Me.m_hCommFile, Me.m_Timeout)

                'resetta l'evento
                Me.m_SignalReadWriteThreadReady(READ_THREAD).Reset()
                PurgeComm(Me.m_hCommFile, PURGE_RXABORT)

                'attende che l'evento sia cancellato
                Me.m_SignalReadWriteThreadReady(READ_THREAD).WaitOne(1000, False)
            End If
        End Set
    End Property
#End Region

End Class
