' Stand-in for the beer-tap node at the far end of TaB's serial line: a plain console program,
' not the node's firmware. It answers TaB's frames from its own state (servo positions, currents,
' foam mode, a held error, the pour in progress) and sends what a node sends unasked when a line
' is typed on its console: dose D, foam N, error N, debug TEXT.
' Usage: mono Node.exe PORT [VERSION]   (VERSION 21 shows as v2.1; under 20 has no foam setting)
Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Answers frames from a background reader thread, advances a pour on a 100 ms timer, and turns
''' console lines into unasked frames, all while holding one lock, so their state changes and port
''' writes do not interleave. A frame's checksum is 255 minus the low byte of its body's sum. For
''' example, the version request body {0} travels as 7E 00 01 00 FF, and an empty or mismatched
''' frame gets NACK. A pour started by command 02 grows by a twentieth of its target (at least 1)
''' per tick. It sends 05 frames with the count until it reaches the target, then a 04 frame
''' carrying the tap type.
''' </summary>
Module Node
    Private Const ACK As Byte = &HE0
    Private Const NACK As Byte = &HE1
    Private Line As SerialPort
    Private ReadOnly Gate As New Object
    Private Version As Byte = 21
    Private OpenPos As Byte = 50, ClosePos As Byte = 130, ServicePos As Byte = 100, ServoPos As Byte = 130
    Private HoldCurrent As Integer = 500, MoveCurrent As Integer = 1500, FoamMode As Byte
    Private HeldError As Byte, FoamState As Byte, UpsTenthsVolt As Byte = 136
    Private FoamCal As Integer = 600, FoamOffset As Integer = 40
    Private Pouring As Boolean, PourDose As Byte, PourType As Byte, PourTarget As Long, PourCount As Long

    Sub Main(ByVal args() As String)
        If args.Length > 1 Then Version = CByte(args(1))
        Line = New SerialPort(args(0), 19200)
        Line.Open()
        Dim reader As New Thread(AddressOf ReadFrames) With {.IsBackground = True}
        reader.Start()
        Dim pour As New Timer(AddressOf PourTick, Nothing, 100, 100)
        Console.WriteLine("Node v" & Version \ 10 & "." & Version Mod 10 & " on " & args(0) & ". Type: dose D, foam N, error N, debug TEXT")
        Dim typedLine As String = Console.ReadLine()
        Do While typedLine IsNot Nothing
            Typed(typedLine)
            typedLine = Console.ReadLine()
        Loop
    End Sub

    ' Frames as TaB writes them: 7E, length (high, low), command and data, checksum.
    Private Sub ReadFrames()
        Do
            If Line.ReadByte() <> &H7E Then Continue Do
            Dim n As Integer = (Line.ReadByte() << 8) + Line.ReadByte()
            Dim body(n - 1) As Byte
            For i As Integer = 0 To n - 1
                body(i) = CByte(Line.ReadByte())
            Next
            Dim check As Integer = Line.ReadByte()
            SyncLock Gate
                If n = 0 OrElse check <> 255 - (body.Sum(Function(b) CInt(b)) And 255) Then
                    Send(NACK)
                Else
                    Handle(body)
                End If
            End SyncLock
        Loop
    End Sub

    Private Sub Handle(ByVal body() As Byte)
        Select Case body(0)
            Case &H0
                Send(0, Version)
            Case &H2
                ' Tap: dose, cal value (high first), tap type, flow handle. Type 2 stops the pour.
                Send(ACK)
                If body(6) = 2 Then
                    If Pouring Then TapDone(4)
                Else
                    PourDose = body(1)
                    PourTarget = (CLng(body(2)) << 24) + (CLng(body(3)) << 16) + (CLng(body(4)) << 8) + body(5)
                    PourType = body(6)
                    PourCount = 0
                    Pouring = True
                End If
            Case &H10
                Send(Monitor())
            Case &H20
                HoldCurrent = (CInt(body(1)) << 8) + body(2)
                MoveCurrent = (CInt(body(3)) << 8) + body(4)
                If body.Length = 8 Then FoamMode = body(6)
                Send(ACK)
            Case &H21
                Send(&H20, OpenPos, ClosePos, ServicePos, CByte(HoldCurrent >> 8), CByte(HoldCurrent And 255),
                     CByte(MoveCurrent >> 8), CByte(MoveCurrent And 255), 0, FoamMode)
            Case &H30
                ServoPos = ServicePos
                Send(ACK)
            Case &HA0
                ServoPos = body(1)
                Send(ACK)
            Case &HA1
                OpenPos = body(1)
                Send(ACK)
            Case &HA2
                ClosePos = body(1)
                Send(ACK)
            Case &HA3
                ServicePos = body(1)
                Send(ACK)
            Case &HE3
                HeldError = 0
                Send(ACK)
            Case Else
                Send(NACK)
        End Select
    End Sub

    ' The monitor reply's 15 data bytes, as Frm_Mon.UpdateMon reads them.
    Private Function Monitor() As Byte()
        Dim light As Integer = If(HeldError <> 0, &H20, If(Pouring, &H10, 0))
        Dim inputs As Integer = If(Pouring, (1 << PourDose) And &HF, 0)
        Dim servoState As Byte = If(Pouring, CByte(5), If(ServoPos = ClosePos, CByte(10), CByte(0)))
        Dim current As Integer = If(Pouring, HoldCurrent, 0)
        Dim average As Integer = If(FoamState = 2, FoamOffset, FoamCal)
        Dim flags As Integer = If(Pouring, &H15, 0) Or If(HeldError <> 0 Or FoamState = 2, 2, 0) Or If(FoamState = 3, &H20, 0)
        Dim m As New List(Of Byte) From {&H10, CByte(inputs Or light), UpsTenthsVolt, 3, servoState}
        For Each v As Integer In {current, MoveCurrent, average, FoamCal, FoamOffset}
            m.Add(CByte(v And 255))
            m.Add(CByte((v >> 8) And 255))
        Next
        m.Add(CByte(flags))
        Return m.ToArray()
    End Function

    Private Sub PourTick(ByVal state As Object)
        SyncLock Gate
            If Not Pouring Then Exit Sub
            PourCount = Math.Min(PourTarget, PourCount + Math.Max(1, PourTarget \ 20))
            If PourCount < PourTarget Then
                Send(New Byte() {5, PourDose}.Concat(Count()).ToArray())
            Else
                TapDone(PourType)
            End If
        End SyncLock
    End Sub

    Private Sub TapDone(ByVal type As Byte)
        Pouring = False
        Send(New Byte() {4, PourDose}.Concat(Count()).Concat({type}).ToArray())
    End Sub

    ' The count, low byte first.
    Private Function Count() As Byte()
        Return BitConverter.GetBytes(CUInt(PourCount)).Take(4).ToArray()
    End Function

    Private Sub Typed(ByVal typedLine As String)
        Dim parts() As String = typedLine.Trim().Split(New Char() {" "c}, 2)
        Dim arg As String = If(parts.Length > 1, parts(1), "")
        Try
            SyncLock Gate
                Select Case parts(0).ToLower()
                    Case "dose"
                        Send(1, CByte(arg), 1)
                    Case "foam"
                        FoamState = CByte(arg)
                        Send(6, FoamState)
                    Case "error"
                        HeldError = CByte(arg)
                        Send(&HE2, HeldError)
                    Case "debug"
                        Send({CByte(&HFF)}.Concat(Text.Encoding.ASCII.GetBytes(arg)).ToArray())
                    Case Else
                        Console.WriteLine("Type: dose D, foam N, error N, debug TEXT")
                End Select
            End SyncLock
        Catch ex As Exception When TypeOf ex Is InvalidCastException Or TypeOf ex Is OverflowException
            Console.WriteLine("Not a number: " & arg)
        End Try
    End Sub

    Private Sub Send(ByVal ParamArray body() As Byte)
        Dim frame As New List(Of Byte) From {&H7E, CByte(body.Length >> 8), CByte(body.Length And 255)}
        frame.AddRange(body)
        frame.Add(CByte(255 - (body.Sum(Function(b) CInt(b)) And 255)))
        Line.Write(frame.ToArray(), 0, frame.Count)
    End Sub
End Module
