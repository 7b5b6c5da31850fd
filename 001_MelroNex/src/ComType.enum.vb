'Stato porta
Public Enum PortStatus As Integer
    ''' <summary>
    ''' IsPortAvailable returns unavailable only for ERROR_ACCESS_DENIED, and absent for any other
    ''' CreateFile failure.
    ''' </summary>
    available    'La porta è libera al momento del controllo
    unavailable  'La porta non è libera al momento del controllo
    absent       'La porta non è presente nelle periferiche del P.C.
End Enum
Public Enum eGetBitFlag As Integer
    GetBit = 0      'mask
    ConfirmedBit    'mask
End Enum

'Gestione evaniti eventi di comunicazione
Public Enum eCommStatus As Integer
    csOpenCommError
    csCommSettingsError
    csCommCreateThreadsError
    csCommWriteDataError
    csCommWriteDataDone
    ''' <summary>
    ''' Also raised for a frame shorter than the requested count.
    ''' </summary>
    csReadDataTimeoutError
    csReadDataReady
    csGetCommStateError
    csByteToReadError
    csHandleCommEventError
    csSetupCommEventError
    csCommUartError
    csHandleReadEventError
    csSetupReadEventError
End Enum
