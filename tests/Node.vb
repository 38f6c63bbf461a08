Imports System.Collections.Concurrent
Imports System.IO.Ports
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helper: runs each test on one UI thread, as the program does, and plays the node on the
''' far end of the socat pty pair whose near end, /dev/ttyS91, is the port TaB opens.
''' </summary>
Friend Module Node
    Public Const PortName As String = "/dev/ttyS91"
    Private Const NodeEnd As String = "/tmp/tab-test-node"
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private Line As SerialPort

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each a As Action In Work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim failed As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failed = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failed IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failed).Throw()
    End Sub

    ''' <summary>Opens, once, the node's end of the pty pair that run.sh starts.</summary>
    Public Sub Pair()
        If Line IsNot Nothing Then Exit Sub
        Dim until As Date = Now.AddSeconds(5)
        Do Until IO.File.Exists(PortName) And IO.File.Exists(NodeEnd) Or Now > until
            Thread.Sleep(20)
        Loop
        Line = New SerialPort(NodeEnd, 19200) With {.ReadTimeout = 3000}
        Line.Open()
    End Sub

    ''' <summary>Closes any open main window and shows a new one, which runs FrmMain_Load.</summary>
    Public Function Fresh() As FrmMain
        If TaB.My.MyProject.Forms.FrmMain.Visible Then TaB.My.MyProject.Forms.FrmMain.Close()
        Dim f As FrmMain = TaB.My.MyProject.Forms.FrmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A fresh main window with the pair's port opened by Start and the node alive.</summary>
    Public Function Connected(Optional ByVal version As Byte = 21) As FrmMain
        Pair()
        Dim f As FrmMain = Fresh()
        Line.DiscardInBuffer()
        f.BtnRefreshCOM.PerformClick()
        f.CboSerialPorts.SelectedItem = PortName
        f.BtnStart.PerformClick()
        Expect(&H7E, 0, 1, 0, &HFF)
        Answer(0, version)
        PumpUntil(Function() f.BtnConfig.Enabled)
        Return f
    End Function

    ''' <summary>A frame: start, length, command and data, checksum.</summary>
    Public Function Frame(ByVal ParamArray body() As Byte) As Byte()
        Dim f As New List(Of Byte) From {&H7E, CByte(body.Length >> 8), CByte(body.Length And &HFF)}
        f.AddRange(body)
        f.Add(CByte(255 - (body.Sum(Function(b) CInt(b)) And 255)))
        Return f.ToArray()
    End Function

    ''' <summary>Sends a node frame.</summary>
    Public Sub Answer(ByVal ParamArray body() As Byte)
        Raw(Frame(body))
    End Sub

    ''' <summary>Sends raw bytes as they are.</summary>
    Public Sub Raw(ByVal ParamArray bytes() As Byte)
        Line.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>Reads as many bytes as are expected, pumping the UI meanwhile, and compares.</summary>
    Public Sub Expect(ByVal ParamArray bytes() As Byte)
        Dim got As New List(Of Byte)
        PumpUntil(Function()
                      While Line.BytesToRead > 0 And got.Count < bytes.Length
                          got.Add(CByte(Line.ReadByte()))
                      End While
                      Return got.Count = bytes.Length
                  End Function)
        Assert.Equal(BitConverter.ToString(bytes), BitConverter.ToString(got.ToArray()))
    End Sub

    ''' <summary>Asserts that the node receives nothing for a while.</summary>
    Public Sub ExpectNothing()
        Pump(300)
        Assert.Equal(0, Line.BytesToRead)
    End Sub

    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Thread.Sleep(2)
        Loop
    End Sub

    Public Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(5)
        Do Until done()
            Assert.True(Now < until, "timed out")
            Application.DoEvents()
            Thread.Sleep(2)
        Loop
    End Sub

    ''' <summary>Pumps until the log shows text.</summary>
    Public Sub Logged(ByVal text As String)
        PumpUntil(Function() TaB.My.MyProject.Forms.FrmMain.RichTextBox_Log.Text.Contains(text))
    End Sub
End Module
