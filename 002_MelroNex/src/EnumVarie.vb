''' <summary>
''' Holds shared constants and enumerations used across the program: instrument list bounds, TFx
''' function codes, serial port numbers, date, time and password modes, user actions and location
''' edit modes.
''' </summary>
Module EnumVarie

    Public Const Start_Instr_List As Integer = 900
    Public Const End_Instr_List As Integer = 905

    ''' <summary>TFxFunction codes: 0 dual A+F, 6 single channel.</summary>
    Public Enum eTFx_Function As Short
        ThermoCouple = 0
        SingleDifferential = 6
    End Enum

    ''' <summary>TFxFunction codes of the counter functions (CRangeTF12.SubInstrFunction).</summary>
    Public Enum eTF16Func As Short
        ''' <summary>
        ''' These values are taken from CRangeTF12.SubInstrFunction, so they follow any change made
        ''' there.
        ''' </summary>
        TFCountBTotalGlossRate = CRangeTF12.SubInstrFunction.Counter_A
        TFCountAModAceleration = CRangeTF12.SubInstrFunction.Counter_B
    End Enum

    ''' <summary>DPScaleFixed index: 5 = no decimals.</summary>
    Public Enum eDigitalPoint
        secondi = 5
    End Enum

    Public Enum eSerialPort
        ''' <summary>
        ''' Com1 is set to 1 so each later member's value equals its port number, up to Com10 = 10.
        ''' </summary>
        Com1 = 1
        Com2
        Com3
        Com4
        Com5
        Com6
        Com7
        Com8
        Com9
        Com10
    End Enum

    Public Enum eDateMode
        dmDayMonth
        dmMonthDay
    End Enum

    Public Enum eTimeMode
        tmNormalTime
        tmAMPMTime
    End Enum

    Public Enum ePasswordMode
        epLogin
        epNew
    End Enum

    ''' <summary>
    ''' Members without explicit values are numbered from 0 in declaration order, so inserting one
    ''' shifts every later value.
    ''' </summary>
    Public Enum eAction
        ReadConfig
        WriteConfig
        ViewVariable
        NewEditConfig
        ResetCmd
        ManualDataDownload
        AutomaticDataDownload
        ReadDBInfo
        ReadInstrInfo
        ImportConfig
        ExportConfig
    End Enum

    Public Enum eAddEditLocation
        aelAddLocation
        aelEditLocation
    End Enum

End Module
