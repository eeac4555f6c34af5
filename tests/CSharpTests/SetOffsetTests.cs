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
				Assert.That(ui.Get<System.Windows.Forms.Button>("B_StartSequence").Enabled, Is.True);
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}
	}
}
