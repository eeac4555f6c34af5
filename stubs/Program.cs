// Stand-in for the measurement module: the programs' SOAP service on port 5555, the data server
// on port 8989 and the event server on port 6363, with simulated transducer channels.
namespace ModuleStandIn
{
	using System;
	using System.IO;
	using System.Threading;

	public static class Program
	{
		/// <summary>
		/// Options: --address (default 127.0.0.1), --module-type (default MX3701-8-ABC) and
		/// --table (default transducers.txt beside the program).
		/// </summary>
		public static void Main(string[] args)
		{
			string address = "127.0.0.1";
			string moduleType = "MX3701-8-ABC";
			string table = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "transducers.txt");
			for (int i = 0; i + 1 < args.Length; i += 2)
			{
				switch (args[i])
				{
					case "--address": address = args[i + 1]; break;
					case "--module-type": moduleType = args[i + 1]; break;
					case "--table": table = args[i + 1]; break;
					default: throw new ArgumentException("Unknown option " + args[i]);
				}
			}
			Start(address, moduleType, table);
			Console.WriteLine("Module stand-in " + moduleType + " on " + address + " (SOAP 5555, data 8989, events 6363)");
			Thread.Sleep(Timeout.Infinite);
		}

		/// <summary>
		/// Starts the three servers of one module on the address and returns the SOAP server;
		/// Stop on it ends them all.
		/// </summary>
		public static SoapServer Start(string address, string moduleType, string table)
		{
			var dataServer = new StreamServer(address, 8989);
			var eventServer = new StreamServer(address, 6363);
			var module = new Module(moduleType, table, dataServer, eventServer);
			try
			{
				return new SoapServer(address, 5555, module, dataServer, eventServer);
			}
			catch (Exception)
			{
				// Another stand-in answers on this address: the stream ports are given back to it.
				dataServer.Stop();
				eventServer.Stop();
				throw;
			}
		}
	}
}
