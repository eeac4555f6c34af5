using System;
using System.IO;
using ModuleStandIn;
using NUnit.Framework;

namespace CSharpTests
{
	/// <summary>
	/// Starts the module stand-in on 127.0.0.1 for the tests, on a copy of its transducer table,
	/// unless one started by the README command answers there already.
	/// </summary>
	[SetUpFixture]
	public class StandIn
	{
		private SoapServer own;

		[OneTimeSetUp]
		public void Start()
		{
			try
			{
				own = Program.Start("127.0.0.1", "MX3701-8-ABC", CopyOfTable());
			}
			catch (Exception)
			{
				own = null;
			}
		}

		[OneTimeTearDown]
		public void Stop()
		{
			if (own != null) own.Stop();
		}

		public static string CopyOfTable()
		{
			string table = Path.GetTempFileName();
			File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "transducers.txt"), table, true);
			return table;
		}
	}
}
