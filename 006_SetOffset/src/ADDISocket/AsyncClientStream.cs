namespace AddiData.ADDISocket
{
	using System;
	using System.Collections.Generic;
	using System.Net.Sockets;
	using System.Threading;

	/// <summary>
	/// Reads the module's data server stream. The bytes are cut into packets of SingleFramesSize x
	/// NbrOfFrames bytes, however they were split on the wire, and ReadData hands them on in order.
	/// </summary>
	public class AsyncClientStream
	{
		/// <summary>Bytes in one frame; set before Start.</summary>
		public int SingleFramesSize;
		/// <summary>Frames in one packet; set before Start.</summary>
		public int NbrOfFrames;

		private Socket clientSocket;
		private readonly byte[] receiveBuffer = new byte[65536];
		private byte[] packet;
		private int packetFill;
		private readonly Queue<byte[]> readyPackets = new Queue<byte[]>();
		private bool stopped;
		private bool peerClosed;

		/// <summary>
		/// Begins receiving from the connected socket in the background.
		/// </summary>
		public void Start(Socket connectedSocket)
		{
			clientSocket = connectedSocket;
			packet = new byte[SingleFramesSize * NbrOfFrames];
			packetFill = 0;
			BeginReceive();
		}

		private void BeginReceive()
		{
			try
			{
				clientSocket.BeginReceive(receiveBuffer, 0, receiveBuffer.Length, SocketFlags.None, OnReceive, null);
			}
			catch (Exception)
			{
				EndOfStream();
			}
		}

		private void OnReceive(IAsyncResult result)
		{
			int nbrOfBytes;
			try
			{
				nbrOfBytes = clientSocket.EndReceive(result);
			}
			catch (Exception)
			{
				nbrOfBytes = 0;
			}
			if (nbrOfBytes == 0)
			{
				EndOfStream();
				return;
			}

			lock (readyPackets)
			{
				// A packet may end in the middle of what arrived: the rest starts the next one.
				for (int index = 0; index < nbrOfBytes; )
				{
					int count = Math.Min(nbrOfBytes - index, packet.Length - packetFill);
					Array.Copy(receiveBuffer, index, packet, packetFill, count);
					index += count;
					packetFill += count;
					if (packetFill == packet.Length)
					{
						readyPackets.Enqueue(packet);
						packet = new byte[packet.Length];
						packetFill = 0;
						Monitor.PulseAll(readyPackets);
					}
				}
			}
			BeginReceive();
		}

		private void EndOfStream()
		{
			lock (readyPackets)
			{
				peerClosed = true;
				Monitor.PulseAll(readyPackets);
			}
		}

		/// <summary>
		/// Blocks until one whole packet has arrived and returns it. Returns null once Stoop was
		/// called, or when the peer closed and no whole packet is left.
		/// </summary>
		public byte[] ReadData()
		{
			lock (readyPackets)
			{
				while (readyPackets.Count == 0 && !stopped && !peerClosed)
				{
					Monitor.Wait(readyPackets);
				}
				if (stopped || readyPackets.Count == 0)
				{
					return null;
				}
				return readyPackets.Dequeue();
			}
		}

		/// <summary>
		/// Ends the receiving and releases a ReadData that waits.
		/// </summary>
		public void Stoop()
		{
			lock (readyPackets)
			{
				stopped = true;
				Monitor.PulseAll(readyPackets);
			}
		}
	}
}
