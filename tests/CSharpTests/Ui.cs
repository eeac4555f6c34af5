using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using NUnit.Framework;

[assembly: Apartment(ApartmentState.STA)]

namespace CSharpTests
{
	/// <summary>
	/// Drives a program's form as a user does: it types into boxes, clicks buttons, waits while
	/// the form works, and closes every message box, keeping its text.
	/// </summary>
	public sealed class Ui : IDisposable
	{
		public readonly Form Form;
		public readonly List<string> MessageBoxes = new List<string>();
		private readonly System.Windows.Forms.Timer closer = new System.Windows.Forms.Timer { Interval = 50 };

		public Ui(Form form)
		{
			Form = form;
			closer.Tick += (sender, e) => CloseMessageBoxes();
			closer.Start();
			form.Show();
			Application.DoEvents();
		}

		private void CloseMessageBoxes()
		{
			foreach (Form box in Application.OpenForms.Cast<Form>().Where(f => f.GetType().Name == "MessageBoxForm").ToArray())
			{
				MessageBoxes.Add((string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
				box.Close();
			}
		}

		public T Get<T>(string name) where T : Control
		{
			return (T)Form.Controls.Find(name, true).Single();
		}

		public string Text(string name)
		{
			return Get<Control>(name).Text;
		}

		public void Type(string name, string text)
		{
			Get<Control>(name).Text = text;
		}

		/// <summary>
		/// Types the text over the combo box's text, as a user does at the keyboard: each character
		/// reaches its edit box (under Mono, the field textbox_ctrl) as a WM_CHAR message.
		/// </summary>
		public void TypeIntoComboBox(string name, string text)
		{
			var edit = (TextBox)typeof(ComboBox).GetField("textbox_ctrl", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(Get<ComboBox>(name));
			edit.Focus();
			edit.SelectAll();
			MethodInfo wndProc = typeof(Control).GetMethod("WndProc", BindingFlags.NonPublic | BindingFlags.Instance);
			foreach (char key in text) wndProc.Invoke(edit, new object[] { Message.Create(edit.Handle, 0x102, (IntPtr)key, IntPtr.Zero) });
			Application.DoEvents();
		}

		public void Click(string name)
		{
			Get<Button>(name).PerformClick();
			Application.DoEvents();
		}

		/// <summary>
		/// Types the address into the four IP boxes and asks for the module information.
		/// </summary>
		public void Connect(string address)
		{
			string[] parts = address.Split('.');
			for (int i = 0; i < 4; i++) Type("TB_IPAddress_" + i, parts[i]);
			Click("B_GetModuleInformation");
		}

		/// <summary>
		/// Checks what "Get module information" shows of the stand-in's module and its shipped
		/// transducer table, then chooses the second type and checks its details.
		/// </summary>
		public void CheckModuleInformation()
		{
			Assert.That(Text("L_MXModuleIdentifier"), Is.EqualTo("MX3701-8-ABC"));
			Assert.That(Text("L_NbrOfTransducerType"), Is.EqualTo("3"));
			ComboBox types = Get<ComboBox>("CB_TransducerType");
			Assert.That(types.Items.Cast<object>().Select(i => i.ToString()), Is.EqualTo(new[] { "Half bridge 2 mm", "LVDT 10 mm", "LVDT 50 mm" }));
			Assert.That(Text("TB_TransducerTypeInfo"), Does.Contain("Half bridge 2 mm").And.Contain("10000 Hz").And.Contain("+/-2 mm"));
			types.SelectedIndex = 1;
			Application.DoEvents();
			Assert.That(Text("TB_TransducerTypeInfo"), Does.Contain("Transducer Selection Index : 1").And.Contain("LVDT 10 mm").And.Contain("+/-10 mm"));
		}

		/// <summary>
		/// Lets the form work until the condition holds; false when it did not within the time.
		/// </summary>
		public bool WaitFor(Func<bool> condition, double seconds = 10)
		{
			DateTime end = DateTime.Now.AddSeconds(seconds);
			while (DateTime.Now < end)
			{
				Application.DoEvents();
				if (condition()) return true;
				Thread.Sleep(10);
			}
			return condition();
		}

		public void Dispose()
		{
			Form.Close();
			Application.DoEvents();
			closer.Dispose();
			Form.Dispose();
		}
	}
}
