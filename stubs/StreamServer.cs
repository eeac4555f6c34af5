// Stand-in for the measurement module: a TCP server that sends the same bytes to every
// connected client, for the data server (8989) and the event server (6363).
namespace ModuleStandIn
{
	using System;
	using System.Collections.Generic;
	using System.Net;
	using System.Net.Sockets;
	using System.Threading;

	public sealed class StreamServer
	{
		private readonly TcpListener listener;
		private readonly List<Socket> clients = new List<Socket>();

		public StreamServer(string address, int port)
		{
			listener = new TcpListener(IPAddress.Parse(address), port);
			listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, true);
			listener.Start();
			new Thread(AcceptLoop) { IsBackground = true }.Start();
		}

		private void AcceptLoop()
		{
			try
			{
				while (true)
				{
					Socket client = listener.AcceptSocket();
					client.SendTimeout = 2000;
					lock (clients) clients.Add(client);
				}
			}
			catch (Exception)
			{
				// The listener was stopped.
			}
		}

		/// <summary>
		/// Sends the bytes whole, in one write, to each client; a client that fails is dropped.
		/// </summary>
		public void Send(byte[] data)
		{
			lock (clients)
			{
				foreach (Socket client in clients.ToArray())
				{
					try
					{
						client.Send(data);
					}
					catch (Exception)
					{
						client.Close();
						clients.Remove(client);
					}
				}
			}
		}

		public void Stop()
		{
			listener.Stop();
			lock (clients)
			{
				foreach (Socket client in clients) client.Close();
				clients.Clear();
			}
		}
	}
}
