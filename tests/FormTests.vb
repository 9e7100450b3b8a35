' One Form1 for the form tests: it keeps its listener open after Close. Its own thread runs it
' as the program does, in Application.Run, so that receive's Invoke reaches it.
Public Class FormFixture
    Implements IDisposable

    Public Form As UDP_Send.Form1
    Public ReadOnly ListenPort As Integer

    Public Sub New()
        ' Binding to port 0 lets the OS choose a free port; the probe is closed at once so the
        ' form can use that number for its own listener.
        Dim probe As New UdpClient(0)
        ListenPort = CType(probe.Client.LocalEndPoint, IPEndPoint).Port
        probe.Close()
        Dim shown As New ManualResetEvent(False)
        ' The form is created, set up and run entirely on this thread, so every later access to it
        ' goes through Invoke.
        Dim ui As New Thread(Sub()
                                 Form = New UDP_Send.Form1()
                                 Form.TextBox_Port.Text = ListenPort
                                 AddHandler Form.Shown, Sub() shown.Set()
                                 Application.Run(Form)
                             End Sub)
        ' STA is the apartment WinForms needs on its UI thread, and a background thread does not
        ' keep the test process alive.
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ' After 20 seconds this returns even if Shown never fired, and Form may then still be
        ' Nothing.
        shown.WaitOne(20000)
    End Sub

    Public Function OnUi(Of T)(f As Func(Of T)) As T
        ' Blocks until f has run on the UI thread; Invoke returns Object, which is converted to T
        ' on return.
        Return Form.Invoke(f)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the form that Application.Run was given ends its message loop, so the UI thread
        ' can finish.
        Form.Invoke(New Action(AddressOf Form.Close))
    End Sub
End Class

Public Class FormTests
    Implements IClassFixture(Of FormFixture)

    Private ReadOnly ui As FormFixture

    Public Sub New(fixture As FormFixture)
        ui = fixture
    End Sub

    <Fact>
    Public Sub EachReceivedDatagramShowsAsALine()
        Using peer As New UdpClient()
            For Each line In {"first", "second"}
                Dim bytes = Encoding.ASCII.GetBytes(line)
                peer.Send(bytes, bytes.Length, "127.0.0.1", ui.ListenPort)
            Next
        End Using
        ' Each datagram is expected as its own CRLF-terminated line, in the order sent.
        Dim expected = "first" & vbCrLf & "second" & vbCrLf
        Dim deadline = DateTime.Now.AddSeconds(10)
        ' Polls every 50 ms for up to 10 seconds, so the final Assert shows the actual text if it
        ' never matched.
        Do Until ui.OnUi(Function() ui.Form.TextBox_Received.Text) = expected OrElse DateTime.Now > deadline
            Thread.Sleep(50)
        Loop
        Assert.Equal(expected, ui.OnUi(Function() ui.Form.TextBox_Received.Text))
    End Sub

    <Fact>
    Public Sub SendDeliversTheTextAndNothingWhenTheBoxIsEmpty()
        Using peer As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            ' Without this timeout, Receive would wait forever if nothing were sent.
            peer.Client.ReceiveTimeout = 10000
            ui.OnUi(Function()
                        ui.Form.TextBox_IP.Text = "127.0.0.1"
                        ui.Form.TextBox_Port.Text = CType(peer.Client.LocalEndPoint, IPEndPoint).Port
                        ui.Form.TextBox_Send.Text = ""
                        ui.Form.Button_Send.PerformClick()
                        ui.Form.TextBox_Send.Text = "hello board"
                        ui.Form.Button_Send.PerformClick()
                        Return True
                    End Function)
            ' An empty click that sent anything would arrive first.
            Dim from As IPEndPoint = Nothing
            Assert.Equal("hello board", Encoding.ASCII.GetString(peer.Receive(from)))
        End Using
    End Sub
End Class
