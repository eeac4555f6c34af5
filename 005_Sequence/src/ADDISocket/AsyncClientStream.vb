Imports System.Net.Sockets
Imports System.Threading

Namespace CallaLor.ADDISocket

    ''' <summary>
    ''' Reads the module's data server stream. The bytes are cut into packets of SingleFramesSize x
    ''' NbrOfFrames bytes, however they were split on the wire, and ReadData hands them on in
    ''' order.
    ''' </summary>
    Public Class AsyncClientStream
        ''' <summary>Bytes in one frame; set before Start.</summary>
        Public SingleFramesSize As Integer
        ''' <summary>Frames in one packet; set before Start.</summary>
        Public NbrOfFrames As Integer

        Private ClientSocket As Socket
        Private ReceiveBuffer(65535) As Byte
        Private Packet() As Byte
        Private PacketFill As Integer
        Private ReadyPackets As New Queue(Of Byte())
        Private Stopped As Boolean
        Private PeerClosed As Boolean

        ''' <summary>
        ''' Begins receiving from the connected socket in the background.
        ''' </summary>
        Public Sub Start(ByVal ConnectedSocket As Socket)
            ClientSocket = ConnectedSocket
            Packet = New Byte(SingleFramesSize * NbrOfFrames - 1) {}
            PacketFill = 0
            BeginReceive()
        End Sub

        Private Sub BeginReceive()
            Try
                ClientSocket.BeginReceive(ReceiveBuffer, 0, ReceiveBuffer.Length, SocketFlags.None, AddressOf OnReceive, Nothing)
            Catch ex As Exception
                EndOfStream()
            End Try
        End Sub

        Private Sub OnReceive(ByVal Result As IAsyncResult)
            Dim NbrOfBytes As Integer
            Dim Index As Integer
            Dim Count As Integer

            Try
                NbrOfBytes = ClientSocket.EndReceive(Result)
            Catch ex As Exception
                NbrOfBytes = 0
            End Try
            If NbrOfBytes = 0 Then
                EndOfStream()
                Return
            End If

            SyncLock ReadyPackets
                ' A packet may end in the middle of what arrived: the rest starts the next one.
                Index = 0
                While Index < NbrOfBytes
                    Count = Math.Min(NbrOfBytes - Index, Packet.Length - PacketFill)
                    Array.Copy(ReceiveBuffer, Index, Packet, PacketFill, Count)
                    Index += Count
                    PacketFill += Count
                    If PacketFill = Packet.Length Then
                        ReadyPackets.Enqueue(Packet)
                        Packet = New Byte(Packet.Length - 1) {}
                        PacketFill = 0
                        Monitor.PulseAll(ReadyPackets)
                    End If
                End While
            End SyncLock
            BeginReceive()
        End Sub

        Private Sub EndOfStream()
            SyncLock ReadyPackets
                PeerClosed = True
                Monitor.PulseAll(ReadyPackets)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Blocks until one whole packet has arrived and returns it. Returns Nothing once Stoop was
        ''' called, or when the peer closed and no whole packet is left.
        ''' </summary>
        Public Function ReadData() As Byte()
            SyncLock ReadyPackets
                While ReadyPackets.Count = 0 And Not Stopped And Not PeerClosed
                    Monitor.Wait(ReadyPackets)
                End While
                If Stopped Or ReadyPackets.Count = 0 Then
                    Return Nothing
                End If
                Return ReadyPackets.Dequeue()
            End SyncLock
        End Function

        ''' <summary>
        ''' Ends the receiving and releases a ReadData that waits.
        ''' </summary>
        Public Sub Stoop()
            SyncLock ReadyPackets
                Stopped = True
                Monitor.PulseAll(ReadyPackets)
            End SyncLock
        End Sub
    End Class

End Namespace
