''' <summary>
''' Lists connection outcomes; OK is 0, so Fail through NoServerConnect are 1 to 4.
''' </summary>
Public Enum ConnectStatus
    OK = 0
    Fail
    Cancel
    ComPortNotPresentOrBusy
    NoServerConnect
End Enum
