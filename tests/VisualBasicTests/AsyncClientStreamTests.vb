Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Threading.Tasks
Imports NUnit.Framework
Imports Sequence.CallaLor.ADDISocket

Public Class AsyncClientStreamTests
    Private Listener As TcpListener
    Private Client As Socket
    Private Peer As Socket
    Private Stream As AsyncClientStream

    <SetUp>
    Public Sub Connect()
        ' Port 0 lets the operating system choose a free port. LocalEndpoint then reports the
        ' chosen port, which the client connects to.
        Listener = New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Client = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        Client.Connect(CType(Listener.LocalEndpoint, IPEndPoint))
        Peer = Listener.AcceptSocket()
        ' With 6-byte frames and 2 frames, each packet is 12 bytes. That is why the tests compare
        ' slices of 12.
        Stream = New AsyncClientStream With {.SingleFramesSize = 6, .NbrOfFrames = 2}
        Stream.Start(Client)
    End Sub

    <TearDown>
    Public Sub Close()
        ' Stoop runs first, so a ReadData still waiting is released before the sockets close.
        Stream.Stoop()
        Peer.Close()
        Client.Close()
        Listener.Stop()
    End Sub

    <Test>
    Public Sub PacketsSentInUnevenPiecesComeBackWholeAndInOrder()
        Dim Data() As Byte = Enumerable.Range(0, 36).Select(Function(i) CByte(i)).ToArray()
        ' Each pair is an offset and a count: 0–5, 5–18, 18–19 and 19–36. Together they send 36
        ' bytes, or three packets, and the packet edges at 12 and 24 fall inside the second and
        ' fourth sends.
        For Each Piece() As Integer In {New Integer() {0, 5}, New Integer() {5, 13}, New Integer() {18, 1}, New Integer() {19, 17}}
            Peer.Send(Data, Piece(0), Piece(1), SocketFlags.None)
            ' The pause makes each send tend to arrive as its own receive.
            Thread.Sleep(20)
        Next
        For Packet As Integer = 0 To 2
            Assert.That(Stream.ReadData(), [Is].EqualTo(Data.Skip(Packet * 12).Take(12)))
        Next
    End Sub

    <Test>
    Public Sub ReadDataReturnsNothingAfterStoop()
        Dim Waiting As Task(Of Byte()) = Task.Run(Function() Stream.ReadData())
        Thread.Sleep(100)
        Stream.Stoop()
        ' Wait returns False after 2 seconds if ReadData never wakes, which fails the test instead
        ' of hanging it.
        Assert.That(Waiting.Wait(2000), [Is].True)
        Assert.That(Waiting.Result, [Is].Null)
    End Sub

    <Test>
    Public Sub ReadDataReturnsNothingWhenThePeerClosesMidPacket()
        ' Seventeen bytes are one whole packet plus 5 more. The trailing 5 never form a packet, so
        ' after the close the second read gets Nothing.
        Peer.Send(New Byte(12 + 5 - 1) {})
        Peer.Close()
        Assert.That(Stream.ReadData(), Has.Length.EqualTo(12))
        Assert.That(Stream.ReadData(), [Is].Null)
    End Sub
End Class
