' Turns device status bytes into display text: one function names alarm codes, the other
' foam-sensor states, and any unlisted value returns an unknown text instead of failing.
Imports System.IO.Ports

Module Common

    ''' <summary>
    ''' Alarm codes are not contiguous: 0 to 7, 32 and 63 are named, so 8 returns UNKNOWN ALARM.
    ''' </summary>
    Public Function ReturnAlarm(ByVal al As Byte) As String
        Select Case al

            Case 0
                Return "ALARM OFF"

            Case 4
                Return "ALARM"

            Case 63
                Return "ERROR"

            Case 1
                Return "MANUAL"

            Case 5
                Return "NO FLOW"

            Case 3
                Return "NO RING"

            Case 2
                Return "UNAUTHORIZED"

            Case 6
                Return "BALLANS OVERLOAD"

            Case 7
                Return "TO LONG IN FIFO BEAM"

            Case 32
                Return "OVERCURRENT"

            Case Else
                Return "UNKNOWN ALARM"

        End Select

    End Function
    ''' <summary>
    ''' Only values 0 to 3 are named; for example 4 returns UNKNOWN STATE.
    ''' </summary>
    Public Function ReturnFoamState(ByVal al As Byte) As String
        Select Case al
            Case 0
                Return "Disabled"
            Case 1
                Return "Beer detected, barrol full"
            Case 2
                Return "Foam detected, barrol empty"
            Case 3
                Return "Wash Mode"
            Case Else
                Return "UNKNOWN STATE"
        End Select
    End Function
End Module
