/*
 * Feeds an AsyncClientStream from a loopback TCP socket pair. It is set to 6 and 2, and the tests
 * read back 12-byte packets. They check three things: pieces that split packet boundaries are
 * joined in order, a ReadData that is waiting returns null after Stoop, and a close partway
 * through a packet gives the whole packets first and then null.
 */
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Threading.Tasks;
using AddiData.ADDISocket;
using NUnit.Framework;

namespace CSharpTests
{
	public class AsyncClientStreamTests
	{
		private TcpListener listener;
		private Socket client;
		private Socket peer;
		private AsyncClientStream stream;

		[SetUp]
		public void Connect()
		{
			// Port 0 lets the system pick a free port, so runs do not collide.
			listener = new TcpListener(IPAddress.Loopback, 0);
			listener.Start();
			client = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
			client.Connect((IPEndPoint)listener.LocalEndpoint);
			peer = listener.AcceptSocket();
			stream = new AsyncClientStream { SingleFramesSize = 6, NbrOfFrames = 2 };
			stream.Start(client);
		}

		[TearDown]
		public void Close()
		{
			stream.Stoop();
			peer.Close();
			client.Close();
			listener.Stop();
		}

		[Test]
		public void PacketsSentInUnevenPiecesComeBackWholeAndInOrder()
		{
			byte[] data = Enumerable.Range(0, 36).Select(i => (byte)i).ToArray();
			// Each pair is an offset and a count: 5 + 13 + 1 + 17 = 36 bytes, three packets, with
			// the 12 and 24 boundaries inside pieces; the pause keeps each piece a separate
			// receive.
			foreach (int[] piece in new[] { new[] { 0, 5 }, new[] { 5, 13 }, new[] { 18, 1 }, new[] { 19, 17 } })
			{
				peer.Send(data, piece[0], piece[1], SocketFlags.None);
				Thread.Sleep(20);
			}
			for (int packet = 0; packet < 3; packet++)
			{
				Assert.That(stream.ReadData(), Is.EqualTo(data.Skip(packet * 12).Take(12)));
			}
		}

		[Test]
		public void ReadDataReturnsNullAfterStoop()
		{
			// ReadData blocks with no data, so it runs on a task; the pause lets it start waiting
			// before Stoop.
			Task<byte[]> waiting = Task.Run(() => stream.ReadData());
			Thread.Sleep(100);
			stream.Stoop();
			Assert.That(waiting.Wait(2000), Is.True);
			Assert.That(waiting.Result, Is.Null);
		}

		[Test]
		public void ReadDataReturnsNullWhenThePeerClosesMidPacket()
		{
			// 17 bytes are one whole packet and 5 bytes of a second, which never completes.
			peer.Send(new byte[12 + 5]);
			peer.Close();
			Assert.That(stream.ReadData(), Has.Length.EqualTo(12));
			Assert.That(stream.ReadData(), Is.Null);
		}
	}
}
