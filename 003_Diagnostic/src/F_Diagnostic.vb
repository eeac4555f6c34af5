' A Windows Forms diagnostic panel for a networked transducer module. The four address fields
' build a web-service URL on port 5555. Reading the module type through that URL sets the channel
' count and enables the primary, secondary and event group boxes. The primary connection test
' button is enabled only after its init call succeeds. Event monitoring opens a TCP socket on port
' 6363, and a timer polls it for frames made of a zero id byte, a length byte and a payload. Any
' return value of -1 is turned into text through the common client's Strerror.
Imports System.Net.Sockets
Imports System.IO
Imports System.Text.RegularExpressions

Public Class F_Diagnostic

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Instance on MX_Common class
    Dim MX_Global As New MXCommon.MXCommon()
    ''' <summary>
    ''' Gets the same URL as MX_Global in B_GetModuleInformation_Click, so both clients talk to the
    ''' same module.
    ''' </summary>
    Dim MX_370x As New MX370x.MX370x()
    ''' <summary>
    ''' Created in B_Start_Click and closed in B_Stop_Click. Timer1_Tick reads from Stream only
    ''' while the timer runs between those two calls.
    ''' </summary>
    Dim SocketClient As TcpClient
    Dim Stream As NetworkStream
    ''' <summary>
    ''' Comes from the module type string, with 16 used when no channel count can be parsed.
    ''' </summary>
    Dim i_NbrOfChannel As Integer
    ''' <summary>
    ''' Compared with the first payload byte of an event frame to pick the event kind that is shown.
    ''' </summary>
    Dim S_IODRIVER As Byte = 2
    ''' <summary>
    ''' Tries three unanchored patterns in a fixed order and returns the first captured digit group
    ''' as the channel count, or -1 when none match. Text before or after the match is ignored.
    ''' </summary>
    Private Function i_GetNbrOfTransducerChannel(ByVal s_ModuleType As String) As Integer
        Dim mExp As New Regex("MX37[0-9]+-([0-9]+)-[a-zA-Z]+")

        ' Try first for format "MX370x-xx-yyyyLV"

        Dim m As Match = mExp.Match(s_ModuleType)
            ' First format, for example "MX3701-16-ABC" gives 16. A name like "MX3701-ABC-8" fails
            ' here because a letter follows the first dash.
            If m.Success Then
                Return Convert.ToInt32(m.Groups(1).Value)
            End If

        ' Now try the other one "MX370x-yyyToken-xx"

        mExp = New Regex("MX37[0-9]+-[a-zA-Z]+-(?:[a-zA-Z]+-)?([0-9]+)")

            ' Second format, where the optional group skips a second word. "MX3701-ABC-8" gives 8,
            ' and "MX3701-AB-CD-4" gives 4.
            m = mExp.Match(s_ModuleType)
        If m.Success Then
            Return Convert.ToInt32(m.Groups(1).Value)
        End If

        ' Try for format MSX-E37[01]-DIO-yyyy-xx

        mExp = New Regex("MSX-E37[0-9]+-DIO-[a-zA-Z]+-([0-9]+)")

            ' Third format, for example "MSX-E3701-DIO-ABC-16" gives 16.
            m = mExp.Match(s_ModuleType)
        If m.Success Then
            Return Convert.ToInt32(m.Groups(1).Value)
        End If

        ' The caller treats -1, like 0, as unknown and falls back to 16.
        Return -1


    End Function
    ' Local function to get the message string
    ' corresponding to a system error.
    Private Function s_GetSysErrnoString(ByVal isyserrno As Integer) As String
        ' Turns a system error number into text by letting MX_Global.Strerror fill buf, then
        ' decoding it as ASCII. Any nonzero return value gives a fixed fallback text.
        Dim encoding As New System.Text.ASCIIEncoding()
        Dim response As MXCommon.DefaultResponse

        Dim buf() As Byte

        response = MX_Global.Strerror(isyserrno, buf)
        If (response.iReturnValue = 0) Then
            Return encoding.GetString(buf)
        End If
        Return "unknown error"


    End Function

    Private Sub F_Diagnostic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both clients get the same timeout before any request is sent.
        MX_Global.Timeout = 20000
        MX_370x.Timeout = 20000
    End Sub

    Private Sub F_Diagnostic_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub

   
    ''' <summary>
    ''' Selecting the whole octet on entry lets typing replace it instead of appending to it.
    ''' </summary>
    Private Sub TB_IPAddress_0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter
        TB_IPAddress_0.SelectAll()
    End Sub

    Private Sub TB_IPAddress_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter
        TB_IPAddress_1.SelectAll()
    End Sub

    Private Sub TB_IPAddress_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter
        TB_IPAddress_2.SelectAll()
    End Sub

    Private Sub TB_IPAddress_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter
        TB_IPAddress_3.SelectAll()
    End Sub

    Private Sub B_GetModuleInformation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_GetModuleInformation.Click
        ' Upper bound 200 makes a 201-byte array. GetString decodes all of it, so unused zero
        ' bytes become NUL characters in the label and the parsed text. The unanchored regexes
        ' ignore them.
        Dim buf As Byte() = New Byte(200) {}
        Dim encoding As New System.Text.ASCIIEncoding()
        Dim read_buf As Byte() = New Byte(255) {}

        ' The octets are joined as typed. Bad input only shows up as an exception from the call
        ' below.
        MX_Global.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + _
                        TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
        MX_370x.Url = MX_Global.Url

        Try
            ' Get the module type first, will be needed for some verifications
            MX_Global.GetModuleType(buf)

            L_MXModuleIdentifier.Text = encoding.GetString(buf)

            ' Try to get the number of channels

            i_NbrOfChannel = i_GetNbrOfTransducerChannel(encoding.GetString(buf))

            ' Both 0 and -1 from the parser lead to the default of 16.
            If (i_NbrOfChannel <= 0) Then
                MessageBox.Show("Cannot find the number of transducer channels, assuming it is 16.")
                i_NbrOfChannel = 16
            End If

            ' Enable primary and secondary connection test group boxes

            GB_PrimaryBox.Enabled = True
            GB_SecondaryBox.Enabled = True
            GB_EventBox.Enabled = True


        Catch ex As Exception
            ' Replaces the log text instead of appending to it.
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try
    End Sub

    Private Sub B_InitPrimaryConnectionTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_InitPrimaryConnectionTest.Click

        Dim a As Integer
        Dim b As Integer

        ' The init call returns its code directly and puts the system error number in b. Only a
        ' code of -1 means b is worth looking up.
        a = MX_370x.TransducerInitPrimaryConnectionTest(b)
        If (a = 0) Then
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerInitPrimaryConnectionTest OK "
            ' Enabling the test button only here makes sure init runs before the primary
            ' connection test.
            B_PrimaryConnectionTest.Enabled = True
        Else
            ' Unlike the success branch, this overwrites the log instead of appending.
            TB_Values.Text = "TransducerInitPrimaryConnectionTest Error : " + a.ToString()

            If (a = -1) Then
                TB_Values.Text = TB_Values.Text + " " + s_GetSysErrnoString(b)
            End If

        End If
    End Sub

    Private Sub B_PrimaryConnectionTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_PrimaryConnectionTest.Click
        Dim reply As MX370x.DefaultResponse
        Dim Status As UInt64

        ' The reply carries the return code and a system error number, and Status receives the
        ' test result.
        reply = MX_370x.TransducerTestPrimaryConnection(Status)
        If (reply.iReturnValue = 0) Then
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestPrimaryConnection OK Status :" + Status.ToString()
        Else
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestPrimaryConnection Error : " + reply.iReturnValue.ToString()
            If (reply.iReturnValue = -1) Then
                TB_Values.Text = TB_Values.Text + " " + s_GetSysErrnoString(reply.syserrno)
            End If
        End If
    End Sub

    Private Sub B_PrimaryShortCircuitTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_PrimaryShortCircuitTest.Click
        Dim reply As MX370x.DefaultResponse
        Dim Status As UInt64

        ' Same result handling as the connection test, for the short-circuit check.
        reply = MX_370x.TransducerTestPrimaryShortCircuit(Status)
        If (reply.iReturnValue = 0) Then
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestPrimaryShortCircuit OK Status :" + Status.ToString()
        Else
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestPrimaryShortCircuit Error : " + reply.iReturnValue.ToString()
            If (reply.iReturnValue = -1) Then
                TB_Values.Text = TB_Values.Text + " " + s_GetSysErrnoString(reply.syserrno)
            End If
        End If

    End Sub


    Private Sub B_RearmPrimary_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_RearmPrimary.Click
        Dim reply As MX370x.DefaultResponse
        Dim Status As UInt64

        ' Same result handling as the tests above, for rearming the primary side.
        reply = MX_370x.TransducerRearmPrimary(Status)
        If (reply.iReturnValue = 0) Then
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerRearmPrimary OK Status :" + Status.ToString()

        Else
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerRearmPrimary Error : " + reply.iReturnValue.ToString()
            If (reply.iReturnValue = -1) Then
                TB_Values.Text = TB_Values.Text + " " + s_GetSysErrnoString(reply.syserrno)
            End If
        End If

    End Sub


    Private Sub B_SecondaryConnectionTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_SecondaryConnectionTest.Click
        Dim reply As MX370x.DefaultResponse
        Dim channel As UInt64

        ' The selector counts channels from 1, and the call below takes channel - 1 as a 0-based
        ' index. Selector value 3 sends index 2, while the log line keeps showing 3.
        channel = Convert.ToUInt64(NUD_ChannelSelection.Value)
        Dim Status As UInt64

        reply = MX_370x.TransducerTestSecondaryConnection(channel - 1, Status)
        If (reply.iReturnValue = 0) Then
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestSecondaryConnection OK Channel:" + channel.ToString() + _
            " Status :" + Status.ToString()

        Else
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestSecondaryConnection Error : " + reply.iReturnValue.ToString()
            If (reply.iReturnValue = -1) Then
                TB_Values.Text = TB_Values.Text + " " + s_GetSysErrnoString(reply.syserrno)
            End If
        End If

    End Sub

    Private Sub B_SecondaryShortCircuitTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_SecondaryShortCircuitTest.Click
        Dim reply As MX370x.DefaultResponse
        Dim channel As UInt64

        channel = Convert.ToUInt64(NUD_ChannelSelection.Value)
        Dim Status As UInt64

        ' Passes the same 0-based index as the secondary connection test.
        reply = MX_370x.TransducerTestSecondaryShortCircuit(channel - 1, Status)
        If (reply.iReturnValue = 0) Then
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestSecondaryShortCircuit OK Channel:" + channel.ToString() + _
            " Status :" + Status.ToString()

        Else
            TB_Values.Text = TB_Values.Text + Environment.NewLine + "TransducerTestSecondaryShortCircuit Error : " + reply.iReturnValue.ToString()
            If (reply.iReturnValue = -1) Then
                TB_Values.Text = TB_Values.Text + " " + s_GetSysErrnoString(reply.syserrno)
            End If
        End If

    End Sub

    Private Sub B_Start_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Start.Click
        ' Refresh repaints now because Connect blocks the UI thread until it finishes or fails.
        TB_Event.Text = "Open the socket and try to connect ..." + Environment.NewLine
        TB_Event.Refresh()
        Try
            SocketClient = New TcpClient()
            ' Events use their own port, 6363, apart from the web-service port 5555.
            SocketClient.Connect(TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + _
                                 TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text, 6363)
            ' Sets a receive buffer of 1048576 bytes.
            SocketClient.ReceiveBufferSize = 1048576
            TB_Event.Text = TB_Event.Text + "Socket connected" + Environment.NewLine
            TB_Event.Refresh()
            Stream = SocketClient.GetStream()
            ' The timer starts only after Stream is set, so Tick never polls a missing stream.
            ' Start and Stop are swapped so only one of them can be pressed.
            Timer1.Enabled = True
            B_Stop.Enabled = True
            B_Start.Enabled = False


        Catch ex As Exception
            SocketClient.Close()
            TB_Event.Text = "Exception occur : " + ex.Message
        End Try


    End Sub


    Private Sub B_Stop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Stop.Click
        ' Stopping the timer first keeps a tick from reading a stream that is being closed. Tick
        ' also calls this handler when it hits an error.
        Timer1.Enabled = False

        Try
            ' Each close has its own Try, so the socket is still closed if closing the stream
            ' throws.
            Stream.Close()
        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try

        Try
            SocketClient.Close()
        Catch ex As Exception
            TB_Values.Text = "Exception occur : " + ex.Message
        End Try

        B_Start.Enabled = True
        B_Stop.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim nbyteread As Integer
        ' Made fresh on each tick, so element 0 is zero when no data was available. The id check
        ' then passes with nbyteread still 0, and nothing is read.
        Dim id_HeartBeatBuffer As Byte() = New Byte(1) {}
        Dim Buffer As Byte() = New Byte(255) {}
        Dim Status As Byte() = New Byte(1) {}
        Try

            ' The first read is guarded by DataAvailable so that an empty poll never blocks the
            ' UI thread the timer runs on.
            If Stream.DataAvailable Then
                nbyteread = Stream.Read(id_HeartBeatBuffer, 0, 1)
            End If

            ' With bytes 0, 2, 2, 5 in the stream, id 0 is read, then length 2, then payload {2,
            ' 5}.
            If (id_HeartBeatBuffer(0) = 0) Then
                If nbyteread = 1 Then
                    ' The rest of a frame can come in later packets, so it is waited for here.
                    nbyteread = Stream.Read(Buffer, 0, 1)
                    ' The upper bound is the length byte, so the array is one element longer
                    ' than the payload. A length of 2 gives indices 0 to 2, and the reads fill
                    ' 0 and 1.
                    ReDim Status(Buffer(0))
                    ' Now counts payload bytes instead of the header bytes.
                    nbyteread = 0
                    Do While nbyteread < Buffer(0)
                        Dim Count As Integer = Stream.Read(Status, nbyteread, Buffer(0) - nbyteread)
                        ' A read of 0 bytes means the peer closed the connection. The loop ends
                        ' short, and the final length check then fails.
                        If Count = 0 Then Exit Do
                        nbyteread += Count
                    Loop
                End If
            Else
                ' Any id other than 0 stops monitoring, because the frame boundaries can no longer
                ' be trusted.
                TB_Event.Text = TB_Event.Text + "Event format not recognized" + Environment.NewLine
                Timer1.Enabled = False
                B_Stop_Click(sender, e)
            End If
        Catch ex As Exception
            TB_Event.Text = TB_Event.Text + "Exception occur : " + ex.Message + Environment.NewLine
            Timer1.Enabled = False
            B_Stop_Click(sender, e)
        End Try

        ' An event is reported only when the whole payload came in. Status(0) holds the event
        ' kind and Status(1) its status value.
        If (nbyteread = Buffer(0)) Then
            ' Other event kinds are read off the stream but not shown.
            If (Status(0) = S_IODRIVER) Then
                TB_Event.Text = TB_Event.Text + "ioDriver event received, Status :" + Status(1).ToString() + Environment.NewLine
            End If
        End If


    End Sub

End Class
