''' <summary>
''' Values shared across the program.
''' </summary>
Public Class ClsGeneral
    ''' <summary>
    ''' How a unit is connected. Serial and Alt_USB are the same link (a serial port at a chosen baud rate).
    ''' </summary>
    Public Enum ConnectionType
        USB = 0
        Serial = 1
        Alt_USB = 1
        TCP = 2
    End Enum

    ''' <summary>
    ''' States of the decoder that finds "MMI->" in the remote screen stream.
    ''' </summary>
    Public Enum RemoteTouchScreenDecodeStates
        LookingForFirstM
        lookingForSecondM
        LookingForI
        LookingForMinus
        LookingForGreaterThan
    End Enum

    ''' <summary>
    ''' The terminal compatibility level this Toolbox supports (compared with the unit's AT%T18 reply).
    ''' </summary>
    Public Const TOOLBOX_CURRENT_TERMINAL_COMPATIBILITY_VERSION As Integer = 1
End Class
