''' <summary>
''' Holds program-wide state and the numeric codes of the serial protocol. The Serial module updates
''' the tap, ACK, NACK and alarm totals here and checks ONLINE before sending or dispatching.
''' PACKET_TYPE gives the command byte at frame index 3 and REC_STATE the receiver's state.
''' TAP_TYPE, ERROR_TYPE and ALARM hold codes carried in payloads, and LOGTYPE the categories passed
''' to FrmMain.Logging.
''' </summary>
Module Settings
    Public Const XML_SettingsFile As String = "SETTINGS\Settings.xml"
    Public Const MONSPEED As Integer = 20
    Public dblMsgSend As Double
    Public dblMsgRec As Double
    Public dblMsgError As Double
    Public dblTapCnt As Double
    Public dblACKcnt As Double
    Public dblNACKcnt As Double
    Public dblAlarmCnt As Double
    Public MonBuzy As Boolean
    Public AdjBuzy As Boolean
    ''' <summary>
    ''' When False, Send_String writes nothing to the port and Read_serial discards completed frames
    ''' without dispatching them.
    ''' </summary>
    Public ONLINE As Boolean
    ''' <summary>
    ''' Seconds in a day, 86400; yeartime is 365 such days, 31536000 seconds, with no leap day.
    ''' </summary>
    Public Const daytime As Double = 1 * 60 * 60 * 24
    Public Const yeartime As Double = 1 * 60 * 60 * 24 * 365

    ''' <summary>
    ''' Mixes flag masks with alarm codes. The low six bits (AT_MSK_TYPE) hold the code, and bits 6
    ''' and 7 are flags; ERROR_ shares the mask's value 0x3F.
    ''' </summary>
    Public Enum ALARM As Integer
        AT_MSK_PULS = &H80
        AT_MSK_HAS_INFO = &H40
        AT_MSK_TYPE = &H3F


        ALARM_OFF = 0
        MANUAL = 1                      ' Onderhoud
        UNAUTHORIZED = 2                ' No access to the option tapped
        NO_RING = 3                     ' No call from the central
        ALARM = 4                       ' Local alarm from the servomechanisme
        NO_FLOW = 5                     ' No flow detected due to impuls
        BALLANS_OVERLOAD = 6            ' Overload of the ballans impuls
        FIFO_TO_LONG_IN_BEAM = 7        ' Movement to long in the light beam
        OVERCURRENT = &H20              ' Error from servo mechanisme (bit 5)
        ERROR_ = &H3F
    End Enum

    Public Enum CARD_TYPE As Integer
        NOCARD = 0
        TAP = 1
        CAL = 2
        CLEAN = 3
        VIP = 4
        UNACCEPTED = 240        'F0
        EMERENCY = 255          'FF
    End Enum
    Public Enum ERROR_TYPE As Integer
        ET_STARTINGUP = 0
        ET_OVERCURRENT = 1
        ET_NOFLOW = 2
    End Enum
    Public Enum IO_TYPE As Integer
        XACT = 0
        TAP = 1
        CLEAN = 2
        FOAM = 3
        FREEFLOW = 4
        LEEGMELDER = 5
        STOP_ = 6
        START_STOP = 7
        HOLD_RESUME = 8
        CONT = &H10      '0x10
        DOUBLE_ = &H20    '0x20
    End Enum
    Public Enum LOGTYPE As Integer
        Send = 0
        Receive = 1
        Debug = 2
        Error_ = 3
        Internal = 4
        Logging = 5
        LoggingData = 6
        SendNOTIME = 7
    End Enum
    ''' <summary>
    ''' Values are the command byte at index 3 of a frame; DoSerial compares against them and the
    ''' senders write them.
    ''' </summary>
    Public Enum PACKET_TYPE As Integer
        CheckAlive = 0
        Dose_Changed = 1
        Start_Tap = 2
        Stop_Tap = 3
        Tap_Done = 4
        Tap_Info = 5
        FoamState = 6
        Monitor = &H10
        Config = &H20
        GetConfig = &H21
        SetServoToServicePos = &H30
        SetServoPos = &HA0
        SaveServoOpenPos = &HA1
        SaveServoClosePos = &HA2
        SaveServoServicePos = &HA3

        ACK = &HE0
        NACK = &HE1
        Error_ = &HE2
        Reset_Error = &HE3
        DebugInfo = &HFF
    End Enum
    ''' <summary>
    ''' The three receive states Read_serial steps through per frame: start byte, two length bytes,
    ''' then the counted bytes and checksum.
    ''' </summary>
    Public Enum REC_STATE As Integer
        WaitForStart = 0
        WaitForLen = 1
        ReadingData = 2
    End Enum
    ''' <summary>
    ''' Carried as the byte at index 9 in tap frames; DoStopTap sends STOP_ there.
    ''' </summary>
    Public Enum TAP_TYPE As Integer
        TAP = 0
        FREEFLOW = 1
        STOP_ = 2
        CREDIT = 3
        CANCELLED = 4
    End Enum
End Module
