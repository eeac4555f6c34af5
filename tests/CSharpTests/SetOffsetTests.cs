using System;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using NUnit.Framework;
using SetOffset;

namespace CSharpTests
{
	public class SetOffsetTests
	{
		[Test]
		public void ModuleInformationFillsTheTypeList()
		{
			using (var ui = new Ui(new F_SetOffset()))
			{
				ui.Connect("127.0.0.1");
				ui.CheckModuleInformation();
				Assert.That(ui.Get<Button>("B_StartSequence").Enabled, Is.True);
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}

		/// <summary>
		/// Connects, chooses the 10 mm type and the channel list 2, 5, 3, in mm, and types time
		/// division 20.
		/// </summary>
		private static Ui Configured()
		{
			var ui = new Ui(new F_SetOffset());
			ui.Connect("127.0.0.1");
			// Index 1 is "LVDT 10 mm" in the list that CheckModuleInformation expects.
			ui.Get<ComboBox>("CB_TransducerType").SelectedIndex = 1;
			// Index 2 gives three sequence boxes; in them index i is channel i + 1, so 1, 4, 2
			// select channels 2, 5, 3.
			ui.Get<ComboBox>("CB_NbrOfChannels").SelectedIndex = 2;
			ui.Get<ComboBox>("CB_Sequence0").SelectedIndex = 1;
			ui.Get<ComboBox>("CB_Sequence1").SelectedIndex = 4;
			ui.Get<ComboBox>("CB_Sequence2").SelectedIndex = 2;
			ui.TypeIntoComboBox("CB_TimeDivision", "20");
			return ui;
		}

		/// <summary>
		/// Starts a sequence, waits for the last frame on display, reads its values and stops.
		/// </summary>
		private static double[] Reading(Ui ui)
		{
			// Clearing the box keeps a frame from an earlier run from matching.
			ui.Type("TB_Values", "");
			ui.Click("B_StartSequence");
			Match frame = null;
			// The match needs exactly three values of four decimals after the label and a trailing
			// newline; assigning frame inside the lambda keeps the successful match. On failure
			// the box text is shown.
			Assert.That(ui.WaitFor(() => (frame = Regex.Match(ui.Text("TB_Values"), @"^Channel mm value\(s\) :(?: (-?\d+\.\d{4}) ){3}\r?\n$")).Success), Is.True, ui.Text("TB_Values"));
			ui.Click("B_StopSequence");
			return frame.Groups[1].Captures.Cast<Capture>().Select(c => double.Parse(c.Value)).ToArray();
		}

		[Test]
		public void SequenceShowsTheLastFrameInMillimetres()
		{
			using (Ui ui = Configured())
			{
				double[] values = Reading(ui);
				// The range is that of the +/-10 mm type; three distinct values show the channels
				// are read apart.
				Assert.That(values, Has.All.InRange(-10.0, 10.0));
				Assert.That(values.Distinct().Count(), Is.EqualTo(3));
				Assert.That(ui.Get<Button>("B_StartSequence").Enabled && !ui.Get<Button>("B_StopSequence").Enabled, Is.True);
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}

		[Test]
		public void SetOffsetBringsTheReadingsNearZeroAndResetOffsetBringsThemBack()
		{
			using (Ui ui = Configured())
			{
				double[] positions = Reading(ui);
				// At least one channel must be more than 1 mm from zero for the offset check to
				// mean anything.
				Assert.That(positions.Max(Math.Abs), Is.GreaterThan(1));
				ui.Click("setOffsetButton");
				Assert.That(Reading(ui), Has.All.InRange(-0.6, 0.6));
				ui.Click("resetOffsetButton");
				double[] reset = Reading(ui);
				// Zip pairs channels by position: after reset each reading must be within 1 mm of
				// its value before the offset.
				Assert.That(reset.Zip(positions, (now, before) => Math.Abs(now - before)), Has.All.LessThan(1));
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}

		[Test]
		public void TypedTransducerNameStartsNothingAndLeavesTheFormUsable()
		{
			using (Ui ui = Configured())
			{
				// Text that is not an item of the list must bring one error box and leave Start
				// enabled.
				ui.TypeIntoComboBox("CB_TransducerType", "LVDT");
				ui.Click("B_StartSequence");
				ui.WaitFor(() => ui.MessageBoxes.Count > 0, 2);
				Assert.That(ui.MessageBoxes.Single(), Does.StartWith("Exception occur : "));
				Assert.That(ui.Get<Button>("B_StartSequence").Enabled && !ui.Get<Button>("B_StopSequence").Enabled, Is.True);
				ui.Get<ComboBox>("CB_TransducerType").SelectedIndex = 1;
				Assert.That(Reading(ui), Has.Length.EqualTo(3));
			}
		}

		[Test]
		public void StartWhereNothingListensShowsTheErrorAndLeavesTheFormUsable()
		{
			using (Ui ui = Configured())
			{
				ui.Type("TB_IPAddress_3", "3");
				ui.Click("B_StartSequence");
				ui.WaitFor(() => ui.MessageBoxes.Count > 0, 2);
				Assert.That(ui.MessageBoxes.First(), Does.StartWith("Exception occur : "));
				Assert.That(ui.Get<Button>("B_StartSequence").Enabled && ui.Get<GroupBox>("GB_ModuleSelectionBox").Enabled, Is.True);
				// Putting the octet back must be enough to read again, with no new module
				// information.
				ui.Type("TB_IPAddress_3", "1");
				Assert.That(Reading(ui), Has.Length.EqualTo(3));
			}
		}
	}
}
