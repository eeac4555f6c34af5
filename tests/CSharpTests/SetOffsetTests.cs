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
				Assert.That(ui.Text("L_MXModuleIdentifier"), Is.EqualTo("MX3701-8-ABC"));
				Assert.That(ui.Text("L_NbrOfTransducerType"), Is.EqualTo("3"));
				Assert.That(ui.Get<ComboBox>("CB_TransducerType").Items.Count, Is.EqualTo(3));
				Assert.That(ui.Text("TB_TransducerTypeInfo"), Does.Contain("Half bridge 2 mm"));
				Assert.That(ui.MessageBoxes, Is.Empty);
			}
		}
	}
}
