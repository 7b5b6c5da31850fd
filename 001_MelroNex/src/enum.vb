''' <summary>
''' Lists the communication link types and the serial error codes, where the later error names are
''' aliases of the first eight codes.
''' </summary>
Public Enum eCommunicationType
    ctRs232
    ctModem
End Enum

Public Enum eSerialError
    seNone
    seUart
    seTimeOut
    seCancel
    seCRC
    seFrameRx
    seHostDisconnect
    seSocketErrorNonGestito
    ''' <summary>
    ''' Each alias has its base's integer, so NAck equals seTimeOut and no comparison can tell them
    ''' apart.
    ''' </summary>
    NoError = seNone
    CancelTxRx = seCancel
    Cancel = seCancel
    ExitModeManager = seCancel
    TimeOut = seTimeOut
    MaxSequentialTimeOut = seTimeOut
    NAck = seTimeOut
    Uart = seUart
    UARTOverrun = seUart
    CRC = seCRC
    CRCError = seCRC
End Enum
