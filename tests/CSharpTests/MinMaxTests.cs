using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using ModuleStandIn;
using MinMax;
using NUnit.Framework;

namespace CSharpTests
{
	public class MinMaxTests
	{
		/// <summary>
		/// Returns one flag for each of CHB_Channel0 to CHB_Channel15 with the suffix: Enabled when
		/// enabled is true, else Checked.
		/// </summary>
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
	
		/// <summary>
		/// Connects (channels 1 to 4 checked, stop on channel 1), types time division 20, chooses
		/// the stop condition and the stop value, and starts.
		/// </summary>
		private static Ui Started(bool greater, string stopValue, string address = "127.0.0.1")
		{
			// The caller disposes the returned Ui, which closes the form.
			var ui = new Ui(new F_MinMax());
			ui.Connect(address);
			ui.TypeIntoComboBox("CB_TimeDivision", "20");
			ui.Get<RadioButton>(greater ? "RB_Greater" : "RB_Less").Checked = true;
			ui.Type("TB_StopValue", stopValue);
			ui.Click("B_StartMinMax");
			return ui;
		}

		/// <summary>
		/// The min and max values on display, by channel number.
		/// </summary>
		private static ulong[][] MinMaxValues(Ui ui)
		{
			// Each match gives channel number, min and max, with the last two read as hex;
			// "Channel:3 min value:  1F Hex max value: 2A Hex" gives {3, 31, 42}. Two spaces
			// follow "min value:".
			return Regex.Matches(ui.Text("Display"), @"Channel:(\d+) min value:  ([0-9A-F]+) Hex max value: ([0-9A-F]+) Hex").Cast<Match>()
				.Select(m => new[] { ulong.Parse(m.Groups[1].Value), System.Convert.ToUInt64(m.Groups[2].Value, 16), System.Convert.ToUInt64(m.Groups[3].Value, 16) }).ToArray();
		}

		[Test]
		public void RunOverSeveralChannelsEndsWhenTheCompareValueIsReached()
		{
			using (Ui ui = Started(true, "0"))
			{
				Assert.That(ui.WaitFor(() => ui.Text("Display").EndsWith("Compare value reach !")), Is.True);
				// The display numbers channels from 1, so the checked boxes 0 to 3 show as 1 to 4.
				Assert.That(MinMaxValues(ui).Select(v => v[0]), Is.EqualTo(new ulong[] { 1, 2, 3, 4 }));
				Assert.That(ui.Get<Button>("B_StartMinMax").Enabled && !ui.Get<Button>("B_StopMinMax").Enabled, Is.True);
				Assert.That(ui.Get<GroupBox>("GB_StopCondition").Enabled, Is.True);
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}

		[Test]
		public void ValuesWidenUntilStopEndsTheRun()
		{
			// The test expects "less than 0" never to be reached, so only Stop ends this run.
			using (Ui ui = Started(false, "0"))
			{
				Assert.That(ui.WaitFor(() => MinMaxValues(ui).Length == 4), Is.True);
				ulong[][] first = MinMaxValues(ui);
				// Zip pairs channels by position, and the wait ends when every channel's min has
				// dropped or its max has risen since the first snapshot.
				Assert.That(ui.WaitFor(() => MinMaxValues(ui).Zip(first, (now, then) => now[1] < then[1] || now[2] > then[2]).All(widened => widened)), Is.True);
				Assert.That(MinMaxValues(ui).All(v => v[1] < v[2]), Is.True);
				ui.Click("B_StopMinMax");
				Assert.That(ui.Get<Button>("B_StartMinMax").Enabled, Is.True);
				string stopped = ui.Text("Display");
				// A condition that never holds just pumps messages for 0.3 s, so an update
				// arriving after Stop would change the display.
				ui.WaitFor(() => false, 0.3);
				Assert.That(ui.Text("Display"), Is.EqualTo(stopped));
				Assert.That(stopped, Does.Not.Contain("Compare value reach !"));
				// A second start and stop show the form is still usable after a stopped run.
				ui.Click("B_StartMinMax");
				Assert.That(ui.Get<Button>("B_StopMinMax").Enabled, Is.True);
				ui.Click("B_StopMinMax");
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}

		[Test]
		public void ModuleThatStopsAnsweringEndsTheRunWithTheError()
		{
			SoapServer other = Program.Start("127.0.0.2", "MX3701-8-ABC", StandIn.CopyOfTable());
			try
			{
				using (Ui ui = Started(false, "0", "127.0.0.2"))
				{
					Assert.That(ui.Get<Button>("B_StopMinMax").Enabled, Is.True);
					// Stopping the module during the run must surface an error box and re-enable
					// Start.
					other.Stop();
					Assert.That(ui.WaitFor(() => ui.MessageBoxes.Count > 0), Is.True);
					Assert.That(ui.MessageBoxes.First(), Does.StartWith("Exception occur : "));
					Assert.That(ui.Get<Button>("B_StartMinMax").Enabled && !ui.Get<Button>("B_StopMinMax").Enabled, Is.True);
				}
			}
			finally
			{
				other.Stop();
			}
		}

		[Test]
		public void StopValueThatIsNotANumberStartsNothing()
		{
			using (Ui ui = Started(true, "one"))
			{
				// The wait's result is ignored, since Single then asserts that exactly one box
				// appeared.
				ui.WaitFor(() => ui.MessageBoxes.Count > 0, 2);
				Assert.That(ui.MessageBoxes.Single(), Does.StartWith("Exception occur : "));
				Assert.That(ui.Get<Button>("B_StartMinMax").Enabled && !ui.Get<Button>("B_StopMinMax").Enabled, Is.True);
			}
		}
	}
}
