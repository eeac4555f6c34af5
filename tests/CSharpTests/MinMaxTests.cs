using System.Linq;
using System.Windows.Forms;
using ModuleStandIn;
using MinMax;
using NUnit.Framework;

namespace CSharpTests
{
	public class MinMaxTests
	{
		private static bool[] Channels(Ui ui, string suffix, bool enabled)
		{
			return Enumerable.Range(0, 16).Select(i => ui.Get<CheckBox>("CHB_Channel" + i + suffix)).Select(b => enabled ? b.Enabled : b.Checked).ToArray();
		}

		[Test]
		public void ModuleInformationEnablesTheModuleChannels()
		{
			using (var ui = new Ui(new F_MinMax()))
			{
				ui.Connect("127.0.0.1");
				ui.CheckModuleInformation();
				Assert.That(Channels(ui, "", true), Is.EqualTo(Enumerable.Range(0, 16).Select(i => i < 8)));
				Assert.That(Channels(ui, "Stop", true), Is.EqualTo(Enumerable.Range(0, 16).Select(i => i < 8)));
				Assert.That(Channels(ui, "", false), Is.EqualTo(Enumerable.Range(0, 16).Select(i => i < 4)));
				Assert.That(Channels(ui, "Stop", false), Is.EqualTo(Enumerable.Range(0, 16).Select(i => i == 0)));
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}

		[Test]
		public void ModuleTypeThatFitsNoPatternGivesSixteenChannels()
		{
			SoapServer other = Program.Start("127.0.0.2", "UNKNOWN-MODULE", StandIn.CopyOfTable());
			try
			{
				using (var ui = new Ui(new F_MinMax()))
				{
					ui.Connect("127.0.0.2");
					Assert.That(ui.MessageBoxes, Is.EqualTo(new[] { "Cannot find the number of transducer channels, assuming it is 16." }));
					Assert.That(ui.Text("L_MXModuleIdentifier"), Is.EqualTo("UNKNOWN-MODULE"));
					Assert.That(Channels(ui, "", true), Is.All.True);
					Assert.That(ui.Get<Button>("B_StartMinMax").Enabled, Is.True);
				}
			}
			finally
			{
				other.Stop();
			}
		}
	}
}
