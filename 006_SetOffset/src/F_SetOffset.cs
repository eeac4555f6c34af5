/*
 * Provides a Windows Forms tool that connects to a measurement module, lets the user pick a
 * transducer type and a channel sequence, streams readings over TCP and writes the last readings
 * back to the module as per-channel offsets. Module control goes through the MX_Global and MX_370x
 * proxies, which are addressed by an HTTP URL on port 5555. The sample stream arrives on a raw TCP
 * socket to port 8989 and is read through AsyncClientStream. The connect click must come first,
 * because it fills the transducer list and enables Start. Start launches a background reader
 * thread that decodes each packet into DisplayText and into offset.dOffset, and a UI timer copies
 * DisplayText into the text box.
 */
namespace SetOffset
{
	using System;
	using System.Drawing;
	using System.Text;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Net.Sockets;
	using System.Threading;



	public class F_SetOffset : System.Windows.Forms.Form
	{
		/// <summary>
		/// Stream reader for the TCP sample socket. A new one is created on every Start, and
		/// SingleFramesSize and NbrOfFrames are set before Client.Start is called.
		/// </summary>
		private AddiData.ADDISocket.AsyncClientStream  Client;

		/// <summary>
		/// Proxy for module-wide calls, used here for the module URL and GetModuleType. It is
		/// created in Load and dropped when the form closes.
		/// </summary>
		private SetOffset.MXCommon.MXCommon		MX_Global			= null;
		/// <summary>
		/// Proxy for transducer calls. It shares MX_Global's URL, which the connect click sets
		/// before Start, Stop or the offset buttons use it.
		/// </summary>
		private SetOffset.MX370x.MX370x		MX_370x				= null;

		/// <summary>
		/// Sixteen per-channel values indexed by channel number, not by stream position. The reader
		/// thread overwrites them with each decoded sample, and the offset buttons send them with
		/// TransducerSetOffset.
		/// </summary>
		private SetOffset.MX370x.doubleArrayParam offset = new SetOffset.MX370x.doubleArrayParam();
		/// <summary>
		/// TCP connection for the sample stream. Start sets it and Stop closes and clears it, which
		/// is how Stop knows whether there is a stream to close.
		/// </summary>
		System.Net.Sockets.Socket   SocketClient = null;
		private System.Windows.Forms.Button B_StopSequence;
		private System.Windows.Forms.Button B_StartSequence;
		private System.Windows.Forms.TextBox TB_Values;
		private System.Windows.Forms.CheckBox CHB_DataFormatAnalogValue;
		private System.Windows.Forms.GroupBox GB_SequenceConfig;
		private System.Windows.Forms.ComboBox CB_TimeDivision;
		internal System.Windows.Forms.Label Label19;
		private System.Windows.Forms.ComboBox CB_Sequence15;
		private System.Windows.Forms.ComboBox CB_Sequence14;
		private System.Windows.Forms.ComboBox CB_Sequence13;
		private System.Windows.Forms.ComboBox CB_Sequence12;
		private System.Windows.Forms.ComboBox CB_Sequence11;
		private System.Windows.Forms.ComboBox CB_Sequence10;
		private System.Windows.Forms.ComboBox CB_Sequence9;
		private System.Windows.Forms.ComboBox CB_Sequence8;
		private System.Windows.Forms.ComboBox CB_Sequence7;
		private System.Windows.Forms.ComboBox CB_Sequence6;
		private System.Windows.Forms.ComboBox CB_Sequence5;
		private System.Windows.Forms.ComboBox CB_Sequence4;
		private System.Windows.Forms.ComboBox CB_Sequence3;
		private System.Windows.Forms.ComboBox CB_Sequence2;
		private System.Windows.Forms.ComboBox CB_Sequence1;
		private System.Windows.Forms.ComboBox CB_Sequence0;
		private System.Windows.Forms.ComboBox CB_NbrOfChannels;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.Label Label9;
		private System.Windows.Forms.GroupBox GB_ModuleSelectionBox;
		private System.Windows.Forms.Button B_GetModuleInformation;
		private System.Windows.Forms.Label L_MXModuleIdentifier;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.TextBox TB_IPAddress_3;
		private System.Windows.Forms.TextBox TB_IPAddress_2;
		private System.Windows.Forms.TextBox TB_IPAddress_1;
		private System.Windows.Forms.TextBox TB_IPAddress_0;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.GroupBox GB_TransducerSelectionBox;
		private System.Windows.Forms.TextBox TB_TransducerTypeInfo;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Label L_NbrOfTransducerType;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.ComboBox CB_TransducerType;
		private System.Windows.Forms.Timer DisplayTimer;
		private System.Windows.Forms.ComboBox CB_HardwareTriggerEdge;
		private System.Windows.Forms.Label Label16;
		private System.Windows.Forms.Label Label15;
		private System.Windows.Forms.TextBox TB_HardwareTriggerCount;
		private System.Windows.Forms.ComboBox CB_TriggerMask;
		private System.Windows.Forms.Label Label11;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.ComboBox CB_TriggerMode;
		private System.Windows.Forms.Label label12;
		private System.Windows.Forms.TextBox TB_NbrOfSeqForEachTrigger;
		private System.Windows.Forms.GroupBox GB_Trigger;
		private System.Windows.Forms.Button resetOffsetButton;
		private System.ComponentModel.IContainer components;
		public F_SetOffset()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
			// Both arrays are sized 16 because channel numbers come from combo indices 0 to 15.
			offset.dOffset = new double[16];
			channelList = new ulong[16];


		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			// Only designer-owned components are released here. The socket and proxies are handled
			// by the stop and close handlers.
			if (disposing)
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(F_SetOffset));
			this.DisplayTimer = new System.Windows.Forms.Timer(this.components);
			this.B_StopSequence = new System.Windows.Forms.Button();
			this.B_StartSequence = new System.Windows.Forms.Button();
			this.TB_Values = new System.Windows.Forms.TextBox();
			this.CHB_DataFormatAnalogValue = new System.Windows.Forms.CheckBox();
			this.GB_SequenceConfig = new System.Windows.Forms.GroupBox();
			this.CB_TimeDivision = new System.Windows.Forms.ComboBox();
			this.Label19 = new System.Windows.Forms.Label();
			this.CB_Sequence15 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence14 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence13 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence12 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence11 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence10 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence9 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence8 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence7 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence6 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence5 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence4 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence3 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence2 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence1 = new System.Windows.Forms.ComboBox();
			this.CB_Sequence0 = new System.Windows.Forms.ComboBox();
			this.CB_NbrOfChannels = new System.Windows.Forms.ComboBox();
			this.label13 = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.GB_ModuleSelectionBox = new System.Windows.Forms.GroupBox();
			this.B_GetModuleInformation = new System.Windows.Forms.Button();
			this.L_MXModuleIdentifier = new System.Windows.Forms.Label();
			this.label5 = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.TB_IPAddress_3 = new System.Windows.Forms.TextBox();
			this.TB_IPAddress_2 = new System.Windows.Forms.TextBox();
			this.TB_IPAddress_1 = new System.Windows.Forms.TextBox();
			this.TB_IPAddress_0 = new System.Windows.Forms.TextBox();
			this.label1 = new System.Windows.Forms.Label();
			this.GB_TransducerSelectionBox = new System.Windows.Forms.GroupBox();
			this.TB_TransducerTypeInfo = new System.Windows.Forms.TextBox();
			this.label7 = new System.Windows.Forms.Label();
			this.L_NbrOfTransducerType = new System.Windows.Forms.Label();
			this.label6 = new System.Windows.Forms.Label();
			this.CB_TransducerType = new System.Windows.Forms.ComboBox();
			this.panel1 = new System.Windows.Forms.Panel();
			this.RB_DisplayAll = new System.Windows.Forms.RadioButton();
			this.RB_DisplayLast = new System.Windows.Forms.RadioButton();
			this.setOffsetButton = new System.Windows.Forms.Button();
			this.CB_HardwareTriggerEdge = new System.Windows.Forms.ComboBox();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.TB_HardwareTriggerCount = new System.Windows.Forms.TextBox();
			this.CB_TriggerMask = new System.Windows.Forms.ComboBox();
			this.Label11 = new System.Windows.Forms.Label();
			this.label10 = new System.Windows.Forms.Label();
			this.CB_TriggerMode = new System.Windows.Forms.ComboBox();
			this.label12 = new System.Windows.Forms.Label();
			this.TB_NbrOfSeqForEachTrigger = new System.Windows.Forms.TextBox();
			this.GB_Trigger = new System.Windows.Forms.GroupBox();
			this.resetOffsetButton = new System.Windows.Forms.Button();
			this.GB_SequenceConfig.SuspendLayout();
			this.GB_ModuleSelectionBox.SuspendLayout();
			this.GB_TransducerSelectionBox.SuspendLayout();
			this.panel1.SuspendLayout();
			this.GB_Trigger.SuspendLayout();
			this.SuspendLayout();
			// 
			// DisplayTimer
			// 
			this.DisplayTimer.Interval = 1;
			this.DisplayTimer.Tick += new System.EventHandler(this.DisplayTimer_Tick);
			// 
			// B_StopSequence
			// 
			this.B_StopSequence.Enabled = false;
			this.B_StopSequence.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.B_StopSequence.Location = new System.Drawing.Point(613, 326);
			this.B_StopSequence.Name = "B_StopSequence";
			this.B_StopSequence.Size = new System.Drawing.Size(291, 32);
			this.B_StopSequence.TabIndex = 141;
			this.B_StopSequence.Text = "Stop Sequence";
			this.B_StopSequence.Click += new System.EventHandler(this.B_StopSequence_Click);
			// 
			// B_StartSequence
			// 
			this.B_StartSequence.Enabled = false;
			this.B_StartSequence.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.B_StartSequence.Location = new System.Drawing.Point(16, 326);
			this.B_StartSequence.Name = "B_StartSequence";
			this.B_StartSequence.Size = new System.Drawing.Size(304, 32);
			this.B_StartSequence.TabIndex = 140;
			this.B_StartSequence.Text = "Start Sequence";
			this.B_StartSequence.Click += new System.EventHandler(this.B_StartSequence_Click);
			// 
			// TB_Values
			// 
			this.TB_Values.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right));
			this.TB_Values.Font = new System.Drawing.Font("Courier New", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.TB_Values.Location = new System.Drawing.Point(11, 49);
			this.TB_Values.Multiline = true;
			this.TB_Values.Name = "TB_Values";
			this.TB_Values.ReadOnly = true;
			this.TB_Values.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.TB_Values.Size = new System.Drawing.Size(888, 91);
			this.TB_Values.TabIndex = 139;
			// 
			// CHB_DataFormatAnalogValue
			// 
			this.CHB_DataFormatAnalogValue.Checked = true;
			this.CHB_DataFormatAnalogValue.CheckState = System.Windows.Forms.CheckState.Checked;
			this.CHB_DataFormatAnalogValue.Location = new System.Drawing.Point(536, 22);
			this.CHB_DataFormatAnalogValue.Name = "CHB_DataFormatAnalogValue";
			this.CHB_DataFormatAnalogValue.Size = new System.Drawing.Size(144, 24);
			this.CHB_DataFormatAnalogValue.TabIndex = 1;
			this.CHB_DataFormatAnalogValue.Text = "Convert in metric value";
			// 
			// GB_SequenceConfig
			// 
			this.GB_SequenceConfig.Controls.Add(this.CB_TimeDivision);
			this.GB_SequenceConfig.Controls.Add(this.Label19);
			this.GB_SequenceConfig.Controls.Add(this.CHB_DataFormatAnalogValue);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence15);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence14);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence13);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence12);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence11);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence10);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence9);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence8);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence7);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence6);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence5);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence4);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence3);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence2);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence1);
			this.GB_SequenceConfig.Controls.Add(this.CB_Sequence0);
			this.GB_SequenceConfig.Controls.Add(this.CB_NbrOfChannels);
			this.GB_SequenceConfig.Controls.Add(this.label13);
			this.GB_SequenceConfig.Controls.Add(this.Label9);
			this.GB_SequenceConfig.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.GB_SequenceConfig.Location = new System.Drawing.Point(16, 224);
			this.GB_SequenceConfig.Name = "GB_SequenceConfig";
			this.GB_SequenceConfig.Size = new System.Drawing.Size(888, 96);
			this.GB_SequenceConfig.TabIndex = 134;
			this.GB_SequenceConfig.TabStop = false;
			this.GB_SequenceConfig.Text = "Sequence channel configuration";
			// 
			// CB_TimeDivision
			// 
			this.CB_TimeDivision.Items.AddRange(new object[] {
															 "5",
															 "6",
															 "7",
															 "8",
															 "9",
															 "10",
															 "11",
															 "12",
															 "13",
															 "14",
															 "15",
															 "16",
															 "17",
															 "18",
															 "19",
															 "20",
															 "21",
															 "22",
															 "23",
															 "24",
															 "25",
															 "26",
															 "27",
															 "28",
															 "29",
															 "30",
															 "31",
															 "32",
															 "33",
															 "34",
															 "35",
															 "36",
															 "37",
															 "38",
															 "39",
															 "40",
															 "41",
															 "42",
															 "43",
															 "44",
															 "45",
															 "46",
															 "47",
															 "48",
															 "49",
															 "50",
															 "51",
															 "52",
															 "53",
															 "54",
															 "55",
															 "56",
															 "57",
															 "58",
															 "59",
															 "60",
															 "61",
															 "62",
															 "63",
															 "64",
															 "65",
															 "66",
															 "67",
															 "68",
															 "69",
															 "70",
															 "71",
															 "72",
															 "73",
															 "74",
															 "75",
															 "76",
															 "77",
															 "78",
															 "79",
															 "80",
															 "81",
															 "82",
															 "83",
															 "84",
															 "85",
															 "86",
															 "87",
															 "88",
															 "89",
															 "90",
															 "91",
															 "92",
															 "93",
															 "94",
															 "95",
															 "96",
															 "97",
															 "98",
															 "99",
															 "100",
															 "101",
															 "102",
															 "103",
															 "104",
															 "105",
															 "106",
															 "107",
															 "108",
															 "109",
															 "110",
															 "111",
															 "112",
															 "113",
															 "114",
															 "115",
															 "116",
															 "117",
															 "118",
															 "119",
															 "120",
															 "121",
															 "122",
															 "123",
															 "124",
															 "125",
															 "126",
															 "127",
															 "128",
															 "129",
															 "130",
															 "131",
															 "132",
															 "133",
															 "134",
															 "135",
															 "136",
															 "137",
															 "138",
															 "139",
															 "140",
															 "141",
															 "142",
															 "143",
															 "144",
															 "145",
															 "146",
															 "147",
															 "148",
															 "149",
															 "150",
															 "151",
															 "152",
															 "153",
															 "154",
															 "155",
															 "156",
															 "157",
															 "158",
															 "159",
															 "160",
															 "161",
															 "162",
															 "163",
															 "164",
															 "165",
															 "166",
															 "167",
															 "168",
															 "169",
															 "170",
															 "171",
															 "172",
															 "173",
															 "174",
															 "175",
															 "176",
															 "177",
															 "178",
															 "179",
															 "180",
															 "181",
															 "182",
															 "183",
															 "184",
															 "185",
															 "186",
															 "187",
															 "188",
															 "189",
															 "190",
															 "191",
															 "192",
															 "193",
															 "194",
															 "195",
															 "196",
															 "197",
															 "198",
															 "199",
															 "200",
															 "201",
															 "202",
															 "203",
															 "204",
															 "205",
															 "206",
															 "207",
															 "208",
															 "209",
															 "210",
															 "211",
															 "212",
															 "213",
															 "214",
															 "215",
															 "216",
															 "217",
															 "218",
															 "219",
															 "220",
															 "221",
															 "222",
															 "223",
															 "224",
															 "225",
															 "226",
															 "227",
															 "228",
															 "229",
															 "230",
															 "231",
															 "232",
															 "233",
															 "234",
															 "235",
															 "236",
															 "237",
															 "238",
															 "239",
															 "240",
															 "241",
															 "242",
															 "243",
															 "244",
															 "245",
															 "246",
															 "247",
															 "248",
															 "249",
															 "250",
															 "251",
															 "252",
															 "253",
															 "254",
															 "255"});
			this.CB_TimeDivision.Location = new System.Drawing.Point(432, 24);
			this.CB_TimeDivision.Name = "CB_TimeDivision";
			this.CB_TimeDivision.Size = new System.Drawing.Size(48, 21);
			this.CB_TimeDivision.TabIndex = 143;
			this.CB_TimeDivision.Text = "15";
			// 
			// Label19
			// 
			this.Label19.Location = new System.Drawing.Point(224, 24);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(224, 16);
			this.Label19.TabIndex = 142;
			this.Label19.Text = "Frequency time division factor (minimal 5) :";
			// 
			// CB_Sequence15
			// 
			this.CB_Sequence15.Items.AddRange(new object[] {
															   "1",
															   "2",
															   "3",
															   "4",
															   "5",
															   "6",
															   "7",
															   "8",
															   "9",
															   "10",
															   "11",
															   "12",
															   "13",
															   "14",
															   "15",
															   "16"});
			this.CB_Sequence15.Location = new System.Drawing.Point(840, 64);
			this.CB_Sequence15.Name = "CB_Sequence15";
			this.CB_Sequence15.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence15.TabIndex = 141;
			this.CB_Sequence15.Text = "16";
			// 
			// CB_Sequence14
			// 
			this.CB_Sequence14.Items.AddRange(new object[] {
															   "1",
															   "2",
															   "3",
															   "4",
															   "5",
															   "6",
															   "7",
															   "8",
															   "9",
															   "10",
															   "11",
															   "12",
															   "13",
															   "14",
															   "15",
															   "16"});
			this.CB_Sequence14.Location = new System.Drawing.Point(792, 64);
			this.CB_Sequence14.Name = "CB_Sequence14";
			this.CB_Sequence14.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence14.TabIndex = 140;
			this.CB_Sequence14.Text = "15";
			// 
			// CB_Sequence13
			// 
			this.CB_Sequence13.Items.AddRange(new object[] {
															   "1",
															   "2",
															   "3",
															   "4",
															   "5",
															   "6",
															   "7",
															   "8",
															   "9",
															   "10",
															   "11",
															   "12",
															   "13",
															   "14",
															   "15",
															   "16"});
			this.CB_Sequence13.Location = new System.Drawing.Point(744, 64);
			this.CB_Sequence13.Name = "CB_Sequence13";
			this.CB_Sequence13.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence13.TabIndex = 139;
			this.CB_Sequence13.Text = "14";
			// 
			// CB_Sequence12
			// 
			this.CB_Sequence12.Items.AddRange(new object[] {
															   "1",
															   "2",
															   "3",
															   "4",
															   "5",
															   "6",
															   "7",
															   "8",
															   "9",
															   "10",
															   "11",
															   "12",
															   "13",
															   "14",
															   "15",
															   "16"});
			this.CB_Sequence12.Location = new System.Drawing.Point(696, 64);
			this.CB_Sequence12.Name = "CB_Sequence12";
			this.CB_Sequence12.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence12.TabIndex = 138;
			this.CB_Sequence12.Text = "13";
			// 
			// CB_Sequence11
			// 
			this.CB_Sequence11.Items.AddRange(new object[] {
															   "1",
															   "2",
															   "3",
															   "4",
															   "5",
															   "6",
															   "7",
															   "8",
															   "9",
															   "10",
															   "11",
															   "12",
															   "13",
															   "14",
															   "15",
															   "16"});
			this.CB_Sequence11.Location = new System.Drawing.Point(648, 64);
			this.CB_Sequence11.Name = "CB_Sequence11";
			this.CB_Sequence11.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence11.TabIndex = 137;
			this.CB_Sequence11.Text = "12";
			// 
			// CB_Sequence10
			// 
			this.CB_Sequence10.Items.AddRange(new object[] {
															   "1",
															   "2",
															   "3",
															   "4",
															   "5",
															   "6",
															   "7",
															   "8",
															   "9",
															   "10",
															   "11",
															   "12",
															   "13",
															   "14",
															   "15",
															   "16"});
			this.CB_Sequence10.Location = new System.Drawing.Point(600, 64);
			this.CB_Sequence10.Name = "CB_Sequence10";
			this.CB_Sequence10.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence10.TabIndex = 136;
			this.CB_Sequence10.Text = "11";
			// 
			// CB_Sequence9
			// 
			this.CB_Sequence9.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence9.Location = new System.Drawing.Point(552, 64);
			this.CB_Sequence9.Name = "CB_Sequence9";
			this.CB_Sequence9.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence9.TabIndex = 135;
			this.CB_Sequence9.Text = "10";
			// 
			// CB_Sequence8
			// 
			this.CB_Sequence8.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence8.Location = new System.Drawing.Point(504, 64);
			this.CB_Sequence8.Name = "CB_Sequence8";
			this.CB_Sequence8.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence8.TabIndex = 134;
			this.CB_Sequence8.Text = "9";
			// 
			// CB_Sequence7
			// 
			this.CB_Sequence7.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence7.Location = new System.Drawing.Point(456, 64);
			this.CB_Sequence7.Name = "CB_Sequence7";
			this.CB_Sequence7.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence7.TabIndex = 133;
			this.CB_Sequence7.Text = "8";
			// 
			// CB_Sequence6
			// 
			this.CB_Sequence6.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence6.Location = new System.Drawing.Point(408, 64);
			this.CB_Sequence6.Name = "CB_Sequence6";
			this.CB_Sequence6.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence6.TabIndex = 132;
			this.CB_Sequence6.Text = "7";
			// 
			// CB_Sequence5
			// 
			this.CB_Sequence5.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence5.Location = new System.Drawing.Point(360, 64);
			this.CB_Sequence5.Name = "CB_Sequence5";
			this.CB_Sequence5.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence5.TabIndex = 131;
			this.CB_Sequence5.Text = "6";
			// 
			// CB_Sequence4
			// 
			this.CB_Sequence4.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence4.Location = new System.Drawing.Point(312, 64);
			this.CB_Sequence4.Name = "CB_Sequence4";
			this.CB_Sequence4.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence4.TabIndex = 130;
			this.CB_Sequence4.Text = "5";
			// 
			// CB_Sequence3
			// 
			this.CB_Sequence3.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence3.Location = new System.Drawing.Point(264, 64);
			this.CB_Sequence3.Name = "CB_Sequence3";
			this.CB_Sequence3.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence3.TabIndex = 129;
			this.CB_Sequence3.Text = "4";
			// 
			// CB_Sequence2
			// 
			this.CB_Sequence2.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence2.Location = new System.Drawing.Point(216, 64);
			this.CB_Sequence2.Name = "CB_Sequence2";
			this.CB_Sequence2.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence2.TabIndex = 128;
			this.CB_Sequence2.Text = "3";
			// 
			// CB_Sequence1
			// 
			this.CB_Sequence1.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence1.Location = new System.Drawing.Point(168, 64);
			this.CB_Sequence1.Name = "CB_Sequence1";
			this.CB_Sequence1.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence1.TabIndex = 127;
			this.CB_Sequence1.Text = "2";
			// 
			// CB_Sequence0
			// 
			this.CB_Sequence0.Items.AddRange(new object[] {
															  "1",
															  "2",
															  "3",
															  "4",
															  "5",
															  "6",
															  "7",
															  "8",
															  "9",
															  "10",
															  "11",
															  "12",
															  "13",
															  "14",
															  "15",
															  "16"});
			this.CB_Sequence0.Location = new System.Drawing.Point(120, 64);
			this.CB_Sequence0.Name = "CB_Sequence0";
			this.CB_Sequence0.Size = new System.Drawing.Size(40, 21);
			this.CB_Sequence0.TabIndex = 126;
			this.CB_Sequence0.Text = "1";
			// 
			// CB_NbrOfChannels
			// 
			this.CB_NbrOfChannels.Items.AddRange(new object[] {
																  "1",
																  "2",
																  "3",
																  "4",
																  "5",
																  "6",
																  "7",
																  "8",
																  "9",
																  "10",
																  "11",
																  "12",
																  "13",
																  "14",
																  "15",
																  "16"});
			this.CB_NbrOfChannels.Location = new System.Drawing.Point(168, 24);
			this.CB_NbrOfChannels.Name = "CB_NbrOfChannels";
			this.CB_NbrOfChannels.Size = new System.Drawing.Size(40, 21);
			this.CB_NbrOfChannels.TabIndex = 125;
			this.CB_NbrOfChannels.Text = "16";
			this.CB_NbrOfChannels.SelectedIndexChanged += new System.EventHandler(this.CB_NbrOfChannels_SelectedIndexChanged);
			// 
			// label13
			// 
			this.label13.Location = new System.Drawing.Point(8, 24);
			this.label13.Name = "label13";
			this.label13.Size = new System.Drawing.Size(208, 16);
			this.label13.TabIndex = 124;
			this.label13.Text = "Nbr of channel in the sequence :";
			// 
			// Label9
			// 
			this.Label9.Location = new System.Drawing.Point(8, 64);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(104, 16);
			this.Label9.TabIndex = 123;
			this.Label9.Text = "Channel  selection:";
			// 
			// GB_ModuleSelectionBox
			// 
			this.GB_ModuleSelectionBox.Controls.Add(this.B_GetModuleInformation);
			this.GB_ModuleSelectionBox.Controls.Add(this.L_MXModuleIdentifier);
			this.GB_ModuleSelectionBox.Controls.Add(this.label5);
			this.GB_ModuleSelectionBox.Controls.Add(this.label4);
			this.GB_ModuleSelectionBox.Controls.Add(this.label3);
			this.GB_ModuleSelectionBox.Controls.Add(this.label2);
			this.GB_ModuleSelectionBox.Controls.Add(this.TB_IPAddress_3);
			this.GB_ModuleSelectionBox.Controls.Add(this.TB_IPAddress_2);
			this.GB_ModuleSelectionBox.Controls.Add(this.TB_IPAddress_1);
			this.GB_ModuleSelectionBox.Controls.Add(this.TB_IPAddress_0);
			this.GB_ModuleSelectionBox.Controls.Add(this.label1);
			this.GB_ModuleSelectionBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.GB_ModuleSelectionBox.Location = new System.Drawing.Point(16, 8);
			this.GB_ModuleSelectionBox.Name = "GB_ModuleSelectionBox";
			this.GB_ModuleSelectionBox.Size = new System.Drawing.Size(512, 208);
			this.GB_ModuleSelectionBox.TabIndex = 133;
			this.GB_ModuleSelectionBox.TabStop = false;
			this.GB_ModuleSelectionBox.Text = "Module selection";
			// 
			// B_GetModuleInformation
			// 
			this.B_GetModuleInformation.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.B_GetModuleInformation.Location = new System.Drawing.Point(384, 24);
			this.B_GetModuleInformation.Name = "B_GetModuleInformation";
			this.B_GetModuleInformation.Size = new System.Drawing.Size(112, 33);
			this.B_GetModuleInformation.TabIndex = 43;
			this.B_GetModuleInformation.Text = "&Connection to module";
			this.B_GetModuleInformation.Click += new System.EventHandler(this.B_GetModuleInformation_Click);
			// 
			// L_MXModuleIdentifier
			// 
			this.L_MXModuleIdentifier.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.L_MXModuleIdentifier.Location = new System.Drawing.Point(176, 72);
			this.L_MXModuleIdentifier.Name = "L_MXModuleIdentifier";
			this.L_MXModuleIdentifier.Size = new System.Drawing.Size(320, 120);
			this.L_MXModuleIdentifier.TabIndex = 42;
			// 
			// label5
			// 
			this.label5.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label5.Location = new System.Drawing.Point(16, 72);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(132, 23);
			this.label5.TabIndex = 41;
			this.label5.Text = "MX Module Identifier :";
			// 
			// label4
			// 
			this.label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label4.Location = new System.Drawing.Point(328, 32);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(8, 16);
			this.label4.TabIndex = 40;
			this.label4.Text = "-";
			// 
			// label3
			// 
			this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label3.Location = new System.Drawing.Point(272, 32);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(8, 16);
			this.label3.TabIndex = 39;
			this.label3.Text = "-";
			// 
			// label2
			// 
			this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label2.Location = new System.Drawing.Point(216, 32);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(8, 16);
			this.label2.TabIndex = 38;
			this.label2.Text = "-";
			// 
			// TB_IPAddress_3
			// 
			this.TB_IPAddress_3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.TB_IPAddress_3.Location = new System.Drawing.Point(336, 32);
			this.TB_IPAddress_3.MaxLength = 3;
			this.TB_IPAddress_3.Name = "TB_IPAddress_3";
			this.TB_IPAddress_3.Size = new System.Drawing.Size(36, 21);
			this.TB_IPAddress_3.TabIndex = 37;
			this.TB_IPAddress_3.Enter += new System.EventHandler(this.TB_IPAddress_3_Enter);
			// 
			// TB_IPAddress_2
			// 
			this.TB_IPAddress_2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.TB_IPAddress_2.Location = new System.Drawing.Point(288, 32);
			this.TB_IPAddress_2.MaxLength = 3;
			this.TB_IPAddress_2.Name = "TB_IPAddress_2";
			this.TB_IPAddress_2.Size = new System.Drawing.Size(36, 21);
			this.TB_IPAddress_2.TabIndex = 36;
			this.TB_IPAddress_2.Enter += new System.EventHandler(this.TB_IPAddress_2_Enter);
			// 
			// TB_IPAddress_1
			// 
			this.TB_IPAddress_1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.TB_IPAddress_1.Location = new System.Drawing.Point(232, 32);
			this.TB_IPAddress_1.MaxLength = 3;
			this.TB_IPAddress_1.Name = "TB_IPAddress_1";
			this.TB_IPAddress_1.Size = new System.Drawing.Size(36, 21);
			this.TB_IPAddress_1.TabIndex = 35;
			this.TB_IPAddress_1.Enter += new System.EventHandler(this.TB_IPAddress_1_Enter);
			// 
			// TB_IPAddress_0
			// 
			this.TB_IPAddress_0.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable;
			this.TB_IPAddress_0.Location = new System.Drawing.Point(176, 32);
			this.TB_IPAddress_0.MaxLength = 3;
			this.TB_IPAddress_0.Name = "TB_IPAddress_0";
			this.TB_IPAddress_0.Size = new System.Drawing.Size(36, 21);
			this.TB_IPAddress_0.TabIndex = 34;
			this.TB_IPAddress_0.Enter += new System.EventHandler(this.TB_IPAddress_0_Enter);
			// 
			// label1
			// 
			this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label1.Location = new System.Drawing.Point(16, 32);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(160, 16);
			this.label1.TabIndex = 33;
			this.label1.Text = "IP Address of the MX Module :";
			// 
			// GB_TransducerSelectionBox
			// 
			this.GB_TransducerSelectionBox.Controls.Add(this.TB_TransducerTypeInfo);
			this.GB_TransducerSelectionBox.Controls.Add(this.label7);
			this.GB_TransducerSelectionBox.Controls.Add(this.L_NbrOfTransducerType);
			this.GB_TransducerSelectionBox.Controls.Add(this.label6);
			this.GB_TransducerSelectionBox.Controls.Add(this.CB_TransducerType);
			this.GB_TransducerSelectionBox.Enabled = false;
			this.GB_TransducerSelectionBox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.GB_TransducerSelectionBox.Location = new System.Drawing.Point(536, 8);
			this.GB_TransducerSelectionBox.Name = "GB_TransducerSelectionBox";
			this.GB_TransducerSelectionBox.Size = new System.Drawing.Size(368, 208);
			this.GB_TransducerSelectionBox.TabIndex = 132;
			this.GB_TransducerSelectionBox.TabStop = false;
			this.GB_TransducerSelectionBox.Text = "Module transducer type selection";
			// 
			// TB_TransducerTypeInfo
			// 
			this.TB_TransducerTypeInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.TB_TransducerTypeInfo.Location = new System.Drawing.Point(16, 80);
			this.TB_TransducerTypeInfo.Multiline = true;
			this.TB_TransducerTypeInfo.Name = "TB_TransducerTypeInfo";
			this.TB_TransducerTypeInfo.ReadOnly = true;
			this.TB_TransducerTypeInfo.Size = new System.Drawing.Size(336, 112);
			this.TB_TransducerTypeInfo.TabIndex = 43;
			// 
			// label7
			// 
			this.label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label7.Location = new System.Drawing.Point(16, 48);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(144, 24);
			this.label7.TabIndex = 42;
			this.label7.Text = "Transducer type selection :";
			// 
			// L_NbrOfTransducerType
			// 
			this.L_NbrOfTransducerType.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.L_NbrOfTransducerType.Location = new System.Drawing.Point(160, 24);
			this.L_NbrOfTransducerType.Name = "L_NbrOfTransducerType";
			this.L_NbrOfTransducerType.Size = new System.Drawing.Size(24, 23);
			this.L_NbrOfTransducerType.TabIndex = 41;
			this.L_NbrOfTransducerType.Text = "0";
			// 
			// label6
			// 
			this.label6.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label6.Location = new System.Drawing.Point(16, 24);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(144, 23);
			this.label6.TabIndex = 40;
			this.label6.Text = "Nbr of transducer type       :";
			// 
			// CB_TransducerType
			// 
			this.CB_TransducerType.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.CB_TransducerType.Location = new System.Drawing.Point(160, 48);
			this.CB_TransducerType.Name = "CB_TransducerType";
			this.CB_TransducerType.Size = new System.Drawing.Size(192, 21);
			this.CB_TransducerType.TabIndex = 39;
			this.CB_TransducerType.SelectedIndexChanged += new System.EventHandler(this.CB_TransducerType_SelectedIndexChanged);

			// 
			// panel1
			// 
			this.panel1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right));
			this.panel1.Controls.Add(this.RB_DisplayAll);
			this.panel1.Controls.Add(this.RB_DisplayLast);
			this.panel1.Controls.Add(this.TB_Values);
			this.panel1.Location = new System.Drawing.Point(16, 365);
			this.panel1.Name = "panel1";
			this.panel1.Size = new System.Drawing.Size(912, 149);
			this.panel1.TabIndex = 142;

			// 
			// RB_DisplayAll
			// 
			this.RB_DisplayAll.AutoSize = true;
			this.RB_DisplayAll.Location = new System.Drawing.Point(166, 16);
			this.RB_DisplayAll.Name = "RB_DisplayAll";
			this.RB_DisplayAll.Size = new System.Drawing.Size(130, 17);
			this.RB_DisplayAll.TabIndex = 141;
			this.RB_DisplayAll.TabStop = true;
			this.RB_DisplayAll.Text = "Display all acquisitions";
			this.RB_DisplayAll.UseVisualStyleBackColor = true;
			// 
			// RB_DisplayLast
			// 
			this.RB_DisplayLast.AutoSize = true;
			this.RB_DisplayLast.Checked = true;
			this.RB_DisplayLast.Location = new System.Drawing.Point(11, 16);
			this.RB_DisplayLast.Name = "RB_DisplayLast";
			this.RB_DisplayLast.Size = new System.Drawing.Size(153, 17);
			this.RB_DisplayLast.TabIndex = 140;
			this.RB_DisplayLast.TabStop = true;
			this.RB_DisplayLast.Text = "Display only last acquisition";
			this.RB_DisplayLast.UseVisualStyleBackColor = true;



			// 
			// setOffsetButton
			// 
			this.setOffsetButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.setOffsetButton.Location = new System.Drawing.Point(326, 326);
			this.setOffsetButton.Name = "setOffsetButton";
			this.setOffsetButton.Size = new System.Drawing.Size(138, 32);
			this.setOffsetButton.TabIndex = 143;
			this.setOffsetButton.Text = "Set Offset";
			this.setOffsetButton.Click += new System.EventHandler(this.setOffsetButton_Click);
			
			// 
			// CB_HardwareTriggerEdge
			// 
			this.CB_HardwareTriggerEdge.Enabled = false;
			this.CB_HardwareTriggerEdge.Items.AddRange(new object[] {
																		"Rising edge",
																		"Falling edge",
																		"Both edge"});
			this.CB_HardwareTriggerEdge.Location = new System.Drawing.Point(184, 56);
			this.CB_HardwareTriggerEdge.Name = "CB_HardwareTriggerEdge";
			this.CB_HardwareTriggerEdge.Size = new System.Drawing.Size(80, 21);
			this.CB_HardwareTriggerEdge.TabIndex = 8;
			this.CB_HardwareTriggerEdge.Text = "Rising edge";
			// 
			// Label16
			// 
			this.Label16.Location = new System.Drawing.Point(32, 64);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(128, 16);
			this.Label16.TabIndex = 9;
			this.Label16.Text = "Hardware trigger edge :";
			// 
			// Label15
			// 
			this.Label15.Location = new System.Drawing.Point(32, 96);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(128, 16);
			this.Label15.TabIndex = 10;
			this.Label15.Text = "Hardware trigger Count :";
			// 
			// TB_HardwareTriggerCount
			// 
			this.TB_HardwareTriggerCount.Enabled = false;
			this.TB_HardwareTriggerCount.Location = new System.Drawing.Point(184, 96);
			this.TB_HardwareTriggerCount.Name = "TB_HardwareTriggerCount";
			this.TB_HardwareTriggerCount.Size = new System.Drawing.Size(80, 20);
			this.TB_HardwareTriggerCount.TabIndex = 11;
			this.TB_HardwareTriggerCount.Text = "1";
			// 
			// CB_TriggerMask
			// 
			this.CB_TriggerMask.Items.AddRange(new object[] {
																"No trigger",
																"Digital input trigger",
																"Synchro trigger"});
			this.CB_TriggerMask.Location = new System.Drawing.Point(112, 16);
			this.CB_TriggerMask.Name = "CB_TriggerMask";
			this.CB_TriggerMask.Size = new System.Drawing.Size(152, 21);
			this.CB_TriggerMask.TabIndex = 6;
			this.CB_TriggerMask.Text = "No trigger";
			this.CB_TriggerMask.SelectedIndexChanged += new System.EventHandler(this.CB_TriggerMask_SelectedIndexChanged);
			// 
			// Label11
			// 
			this.Label11.Location = new System.Drawing.Point(32, 24);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(80, 18);
			this.Label11.TabIndex = 7;
			this.Label11.Text = "Trigger mask :";
			// 
			// label10
			// 
			this.label10.Location = new System.Drawing.Point(32, 144);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(128, 16);
			this.label10.TabIndex = 14;
			this.label10.Text = "Trigger mode :";
			// 
			// CB_TriggerMode
			// 
			this.CB_TriggerMode.Enabled = false;
			this.CB_TriggerMode.Items.AddRange(new object[] {
																"Single shot",
																"Sequence"});
			this.CB_TriggerMode.Location = new System.Drawing.Point(184, 136);
			this.CB_TriggerMode.Name = "CB_TriggerMode";
			this.CB_TriggerMode.Size = new System.Drawing.Size(80, 21);
			this.CB_TriggerMode.TabIndex = 15;
			this.CB_TriggerMode.Text = "Single shot";
			this.CB_TriggerMode.SelectedIndexChanged += new System.EventHandler(this.CB_TriggerMode_SelectedIndexChanged);
			// 
			// label12
			// 
			this.label12.Location = new System.Drawing.Point(32, 176);
			this.label12.Name = "label12";
			this.label12.Size = new System.Drawing.Size(128, 24);
			this.label12.TabIndex = 16;
			this.label12.Text = "Nbr of Sequence to acquire for each trigger :";
			// 
			// TB_NbrOfSeqForEachTrigger
			// 
			this.TB_NbrOfSeqForEachTrigger.Enabled = false;
			this.TB_NbrOfSeqForEachTrigger.Location = new System.Drawing.Point(184, 184);
			this.TB_NbrOfSeqForEachTrigger.Name = "TB_NbrOfSeqForEachTrigger";
			this.TB_NbrOfSeqForEachTrigger.Size = new System.Drawing.Size(80, 20);
			this.TB_NbrOfSeqForEachTrigger.TabIndex = 17;
			this.TB_NbrOfSeqForEachTrigger.Text = "1";
			// 
			// GB_Trigger
			// 
			this.GB_Trigger.Controls.Add(this.TB_NbrOfSeqForEachTrigger);
			this.GB_Trigger.Controls.Add(this.label12);
			this.GB_Trigger.Controls.Add(this.CB_TriggerMode);
			this.GB_Trigger.Controls.Add(this.label10);
			this.GB_Trigger.Controls.Add(this.Label11);
			this.GB_Trigger.Controls.Add(this.CB_TriggerMask);
			this.GB_Trigger.Controls.Add(this.TB_HardwareTriggerCount);
			this.GB_Trigger.Controls.Add(this.Label15);
			this.GB_Trigger.Controls.Add(this.Label16);
			this.GB_Trigger.Controls.Add(this.CB_HardwareTriggerEdge);
			this.GB_Trigger.Location = new System.Drawing.Point(932, 472);
			this.GB_Trigger.Name = "GB_Trigger";
			this.GB_Trigger.Size = new System.Drawing.Size(296, 232);
			this.GB_Trigger.TabIndex = 135;
			this.GB_Trigger.TabStop = false;
			this.GB_Trigger.Text = "Trigger configuration";
			this.GB_Trigger.Visible = false;
			// 
			// resetOffsetButton
			// 
			this.resetOffsetButton.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.resetOffsetButton.Location = new System.Drawing.Point(470, 326);
			this.resetOffsetButton.Name = "resetOffsetButton";
			this.resetOffsetButton.Size = new System.Drawing.Size(136, 32);
			this.resetOffsetButton.TabIndex = 144;
			this.resetOffsetButton.Text = "Reset Offset";
			this.resetOffsetButton.Click += new System.EventHandler(this.resetOffsetButton_Click);
			// 
			// F_SetOffset
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(944, 524);
			this.Controls.Add(this.resetOffsetButton);
			this.Controls.Add(this.setOffsetButton);
			this.Controls.Add(this.panel1);
			this.Controls.Add(this.B_StopSequence);
			this.Controls.Add(this.B_StartSequence);
			this.Controls.Add(this.GB_Trigger);
			this.Controls.Add(this.GB_SequenceConfig);
			this.Controls.Add(this.GB_ModuleSelectionBox);
			this.Controls.Add(this.GB_TransducerSelectionBox);
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.Name = "F_SetOffset";
			this.Text = "SetOffset C#";
			this.Load += new System.EventHandler(this.F_SetOffset_Load);
			this.Closed += new System.EventHandler(this.F_SetOffset_Closed);
			this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.F_SetOffset_FormClosed);
			this.GB_SequenceConfig.ResumeLayout(false);
			this.GB_ModuleSelectionBox.ResumeLayout(false);
			this.GB_ModuleSelectionBox.PerformLayout();
			this.GB_TransducerSelectionBox.ResumeLayout(false);
			this.GB_TransducerSelectionBox.PerformLayout();
			this.panel1.ResumeLayout(false);
			this.panel1.PerformLayout();
			this.GB_Trigger.ResumeLayout(false);
			this.GB_Trigger.PerformLayout();
			this.ResumeLayout(false);
		}
		#endregion

		/// <summary>
		/// Channel count parsed from the module type at connect time, forced to 16 when parsing
		/// fails.
		/// </summary>
		private Int32 NbrOfChannels = 0;

		/// <summary>
		/// The sixteen sequence combos in channel order, built in Load so that index i matches
		/// CB_Sequence i. It stays null until Load runs, which
		/// CB_NbrOfChannels_SelectedIndexChanged checks for.
		/// </summary>
		private ComboBox[] s_CB_Sequence;
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.RadioButton RB_DisplayAll;
		private System.Windows.Forms.RadioButton RB_DisplayLast;
		private System.Windows.Forms.Button setOffsetButton;
		/// <summary>
		/// Either 4 for metric float values or 0 for raw values. The reader thread tests bit 0x04,
		/// and the value is also passed to the sequence start call.
		/// </summary>
		private UInt64 DataFormat;
		/// <summary>
		/// Number of 4-byte values in one frame, equal to the selected channel count.
		/// </summary>
		private Int32 DataStreamNbrOfValues = 0;
		/// <summary>
		/// Text written by the reader thread and read by DisplayTimer_Tick on the UI thread.
		/// </summary>
		private string DisplayText = "";
		/// <summary>
		/// Copied from RB_DisplayLast at each Start, and both radio buttons are disabled while a
		/// run is active.
		/// </summary>
		private bool DisplayOnlyLast=true;


		/// <summary>
		/// Windows Forms needs a single-threaded apartment on the UI thread.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			Application.Run(new F_SetOffset());
		}

		//------------------------------------------------------
		private Int32 i_GetNbrOfTransducerChannel(string s_ModuleType)
		{
			System.Text.RegularExpressions.Match m_RegularMatched = null;
			// Tries three patterns in turn and returns the first captured digit group. For
			// example, 'MX3710-8-AB' gives 8 from the first pattern, 'MX3710-AB-CD-12' gives 12
			// from the second, and 'MSX-E3700-DIO-AB-4' gives 4 from the third. Anything else
			// yields -1.
			m_RegularMatched = System.Text.RegularExpressions.Regex.Match(s_ModuleType,"MX37[0-9]+-([0-9]+)-[a-zA-Z]+");
			if(m_RegularMatched.Success) return(Convert.ToInt32(m_RegularMatched.Groups[1].Value));
			m_RegularMatched = System.Text.RegularExpressions.Regex.Match(s_ModuleType,"MX37[0-9]+-[a-zA-Z]+-(?:[a-zA-Z]+-)?([0-9]+)");
			if(m_RegularMatched.Success) return(Convert.ToInt32(m_RegularMatched.Groups[1].Value));
			m_RegularMatched = System.Text.RegularExpressions.Regex.Match(s_ModuleType,"MSX-E37[0-9]+-DIO-[a-zA-Z]+-([0-9]+)");
			if(m_RegularMatched.Success) return(Convert.ToInt32(m_RegularMatched.Groups[1].Value));
			return(-1);
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private UInt64 GetTransducerTypeInfo()
		{  
			System.Text.ASCIIEncoding asciiEncoding = new ASCIIEncoding();

			UInt64 u64_TransducerType;
			byte[] ab_Name=new byte[255];
			UInt64 u64_IsCalibrated,u64_TransducerClassType;
			UInt64 u64_Frequency,u64_Impedance;
			double d_NominalVoltage;
			double d_Sensibility;
			double d_RangeMax;
			UInt64 u64_TransducerSelectionIndex;

			// The combo index is used directly as the transducer type index, so the combo must
			// hold the types in the order the connect click listed them.
			u64_TransducerType = Convert.ToUInt64(CB_TransducerType.SelectedIndex);
			this.TB_TransducerTypeInfo.Text="";

			u64_TransducerSelectionIndex=0;
			try
			{  
				MX_370x.TransducerGetTypeInformation(u64_TransducerType,
					out u64_TransducerSelectionIndex,
					out ab_Name,
					out u64_IsCalibrated,
					out u64_TransducerClassType,
					out u64_Frequency,
					out u64_Impedance,
					out d_NominalVoltage,
					out d_Sensibility,
					out d_RangeMax
					);


				TB_TransducerTypeInfo.Text  ="Transducer Selection Index : "+u64_TransducerSelectionIndex.ToString();
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Name                                   : "+asciiEncoding.GetString(ab_Name);
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Calibration status                  : "+u64_IsCalibrated.ToString();
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Type Value                          : "+u64_TransducerClassType.ToString();
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Frequency                           : "+u64_Frequency.ToString()+" Hz";
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Impedance                          : "+u64_Impedance.ToString()+" Ohm";
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Nominal Voltage                  : "+d_NominalVoltage.ToString()+" V";
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Sensibility                            : "+d_Sensibility.ToString()+" mV/V/mm";
				TB_TransducerTypeInfo.Text +=Environment.NewLine+"Range                                 : +/-"+d_RangeMax.ToString()+" mm";

			}
			catch (Exception ex)
			{
				// Errors are shown in the readings box rather than in a message box.
				TB_Values.Text=("Exception occur : "+ex.Message);
			}

			// The selection index is returned, and start passes it on as the transducer type
			// index. It stays 0 if the call throws.
			return u64_TransducerSelectionIndex;
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private void F_SetOffset_Load(object sender, System.EventArgs e)
		{  


			// The proxies exist from Load onward but have no URL until the connect click sets one.
			MX_Global	= new SetOffset.MXCommon.MXCommon();
			MX_370x		= new SetOffset.MX370x.MX370x();	

			MX_Global.Timeout = 2000;
			MX_370x.Timeout = 2000;
			// Array order matches channel position in the sequence. Start and the channel-count
			// handler both index into this array.
			s_CB_Sequence = new ComboBox[]{CB_Sequence0,CB_Sequence1,CB_Sequence2,CB_Sequence3,CB_Sequence4,CB_Sequence5,CB_Sequence6,CB_Sequence7,CB_Sequence8,
											  CB_Sequence9,CB_Sequence10,CB_Sequence11,CB_Sequence12,CB_Sequence13,CB_Sequence14,CB_Sequence15};
		}
		//------------------------------------------------------
		private void F_SetOffset_Closed(object sender, System.EventArgs e)
		{  

			// The timer is stopped first so it no longer copies text once the form is closing.
			DisplayTimer.Enabled = false;

			// Start disabled with Stop enabled means a sequence is running, and only then is it
			// stopped and released.
			if((!B_StartSequence.Enabled)&&B_StopSequence.Enabled) B_StopSequence_Click(sender,e);

			MX_370x = null;
			MX_Global = null;
			GC.Collect();
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private void TB_IPAddress_0_Enter(object sender, System.EventArgs e)
		{
			// Selecting the whole octet on entry lets a typed value replace it. The other three
			// octet boxes work the same way.
			TB_IPAddress_0.SelectAll();
		}
		//------------------------------------------------------
		private void TB_IPAddress_1_Enter(object sender, System.EventArgs e)
		{
			TB_IPAddress_1.SelectAll();
		}
		//------------------------------------------------------
		private void TB_IPAddress_2_Enter(object sender, System.EventArgs e)
		{
			TB_IPAddress_2.SelectAll();
		}
		//------------------------------------------------------
		private void TB_IPAddress_3_Enter(object sender, System.EventArgs e)
		{
			TB_IPAddress_3.SelectAll();
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private void CB_TriggerMask_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// Index 0 (no trigger) disables every dependent control. Index 1 (digital input) also
			// enables edge and count, and index 2 (synchro) enables the mode but keeps edge and
			// count off. The whole trigger box is created hidden.
			if(CB_TriggerMask.SelectedIndex!=0)CB_TriggerMode.Enabled=true;
			else
			{
				CB_TriggerMode.Enabled =false;
				TB_NbrOfSeqForEachTrigger.Enabled=false;
				CB_HardwareTriggerEdge.Enabled=false;
				TB_HardwareTriggerCount.Enabled=false;
			}

			if(CB_TriggerMask.SelectedIndex==1)
			{
				CB_HardwareTriggerEdge.Enabled=true;
				TB_HardwareTriggerCount.Enabled=true;
			}
			if(CB_TriggerMask.SelectedIndex==2)
			{
				CB_HardwareTriggerEdge.Enabled=false;
				TB_HardwareTriggerCount.Enabled=false;
			}
		}
		//------------------------------------------------------
		private void CB_TriggerMode_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			// Only the Sequence mode (index 1) uses a per-trigger sequence count.
			if(CB_TriggerMode.SelectedIndex==1)TB_NbrOfSeqForEachTrigger.Enabled=true;
			else TB_NbrOfSeqForEachTrigger.Enabled=false;
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private void B_GetModuleInformation_Click(object sender, System.EventArgs e)
		{
		  
			byte[]      ab_ModuleType=new byte[200]; 

			UInt64      u64_NbrDataBase=0;
			System.Text.ASCIIEncoding asciiEncoding = new ASCIIEncoding();

			UInt64      u64_TransducerSelectionIndex;
			byte[]		ab_DataBaseName = new byte[255];       
			UInt64      u64_IsCalibrated = 0;
			UInt64      u64_ClassType = 0;
			UInt64      u64_Frenquency = 0;
			UInt64      u64_Impedance = 0;
			double      d_NominalVoltage = 0;
			double      d_Sensibility = 0;
			double      d_RangeMax = 0;
			UInt64      i;

			//Test communication
			MX_Global.Url="http://"+TB_IPAddress_0.Text+"."+TB_IPAddress_1.Text+"."+TB_IPAddress_2.Text+"."+TB_IPAddress_3.Text+":5555";
			// Both proxies share the same HTTP URL, built from the four octet boxes on port 5555.
			// The sample stream later uses port 8989 on the same address.
			MX_370x.Url = MX_Global.Url;
			try
			{  
				// This is the first call that reaches the module. If it throws, the catch reports
				// the error and nothing after it runs.
				MX_Global.GetModuleType(out ab_ModuleType);

				L_MXModuleIdentifier.Text =	asciiEncoding.GetString(ab_ModuleType);

				NbrOfChannels = i_GetNbrOfTransducerChannel(asciiEncoding.GetString(ab_ModuleType));
				// Zero or -1 from the parser falls back to 16 after a warning.
				if(NbrOfChannels<=0)
				{  
					MessageBox.Show("Cannot find the number of transducer channels, assuming it is 16.");
					NbrOfChannels = 16;
				}

				MX_370x.TransducerGetNbrOfType(out u64_NbrDataBase);
				L_NbrOfTransducerType.Text = u64_NbrDataBase.ToString();
				// Clearing first keeps a second connect from adding the entries twice.
				CB_TransducerType.Items.Clear();
				for (i=0; i<u64_NbrDataBase; i++)
				{
					MX_370x.TransducerGetTypeInformation(i,
						out u64_TransducerSelectionIndex,
						out ab_DataBaseName,
						out u64_IsCalibrated,
						out u64_ClassType,
						out u64_Frenquency,
						out u64_Impedance,
						out d_NominalVoltage,
						out d_Sensibility,
						out d_RangeMax);

					// Item i is type i, which GetTransducerTypeInfo relies on.
					CB_TransducerType.Items.Add(asciiEncoding.GetString(ab_DataBaseName));
				}
				// Selecting the first entry fires CB_TransducerType_SelectedIndexChanged, which
				// fills the info box. With zero types this assignment throws, the catch reports
				// it, and the buttons below are not enabled.
				CB_TransducerType.SelectedIndex = 0;

				B_StartSequence.Enabled = true;
				B_StopSequence.Enabled = false;
				GB_TransducerSelectionBox.Enabled = true;
			}
			catch (Exception ex)
			{
				TB_Values.Text=("Exception occur : "+ex.Message);
			}
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private void CB_TransducerType_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			GetTransducerTypeInfo();
		}
		//------------------------------------------------------
		private void CB_NbrOfChannels_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			if(s_CB_Sequence!=null)
			{
				// SelectedIndex k enables combos 0 to k and disables the rest. For example, index
				// 3 (four channels) leaves combos 4 to 15 disabled.
				for(int i=0;i<CB_NbrOfChannels.SelectedIndex+1;i++)
				{
					s_CB_Sequence[i].Enabled=true;
				}
				for(int i=CB_NbrOfChannels.SelectedIndex+1;i<16;i++)
				{
					s_CB_Sequence[i].Enabled=false;
				}
			
			}
		}
		//------------------------------------------------------
		//------------------------------------------------------
		System.DateTime ConvertFromTime_T(long time_t)
		{  
			System.DateTime returnValue;
			System.DateTime epoch = new System.DateTime(1970,1,1,0,0,0,0);
			// Converts Unix seconds to a DateTime by adding them as ticks to the epoch, so 86400
			// adds exactly one day. The result's Kind is unspecified.
			Int64 i64_Ticks = epoch.Ticks + (time_t * TimeSpan.TicksPerSecond);
			returnValue = new DateTime(i64_Ticks);

			return(returnValue);
		}
		/// <summary>
		/// Channel number for each stream position, filled by Start and read by the reader thread
		/// to place each value in offset.dOffset.
		/// </summary>
		UInt64[] channelList;
		//------------------------------------------------------
		private void B_StartSequence_Click(object sender, System.EventArgs e)
		{
			Int32 i;
			Int32 err;
			Int32 i32_ErrorCode;
			SetOffset.MX370x.unsignedLong16FixedArray ab_ChannelList=new SetOffset.MX370x.unsignedLong16FixedArray();
			ab_ChannelList.ulValue=new UInt64[16];
			Client = new AddiData.ADDISocket.AsyncClientStream();
			var TransducerTypeIndex = new UInt64();

			// Checked gives 1, which is shifted left twice to 4. Unchecked gives 0.
			this.DataFormat=Convert.ToUInt64(CHB_DataFormatAnalogValue.Checked)&0x01;
			this.DataFormat<<=2;

			this.DataStreamNbrOfValues=CB_NbrOfChannels.SelectedIndex+1;
			// Frame size in bytes is four per channel, so 16 channels give 64 bytes and 3 give 12.
			Client.SingleFramesSize = this.DataStreamNbrOfValues;
			//Cast into bytes
			Client.SingleFramesSize<<=2;

			// Ten frames per packet. The same count is passed to the module below, and the reader
			// walks this many frames in each packet.
			Client.NbrOfFrames = 10;
			
			
			
			try
			{
				// Refreshes the info box and gets the transducer selection index for the start
				// call.
				TransducerTypeIndex=GetTransducerTypeInfo();

				for(i=0;i<=CB_NbrOfChannels.SelectedIndex;i++)
				{     
					// The combo index is the zero-based channel, so a combo showing 3 yields
					// channel 2.
					ab_ChannelList.ulValue[i]=Convert.ToUInt64(s_CB_Sequence[i].SelectedIndex);
					this.channelList[i] = ab_ChannelList.ulValue[i];
				}


				if(SocketClient != null)SocketClient = null;
				SocketClient = new Socket(AddressFamily.InterNetwork,SocketType.Stream,ProtocolType.Tcp);
                // 1 MiB receive buffer.
                SocketClient.ReceiveBufferSize = 1048576;
				// The stream socket is connected and handed to the client before the module
				// sequence is started below.
				SocketClient.Connect(TB_IPAddress_0.Text+"."+TB_IPAddress_1.Text+"."+TB_IPAddress_2.Text+"."+TB_IPAddress_3.Text,8989);

				Client.Start(SocketClient);
				// Created here but started only if the module accepts the sequence.
				Thread thread = new Thread(ClientThreadFct);
                DisplayText = "";
                this.DisplayOnlyLast = this.RB_DisplayLast.Checked;
				// Passes the channel count from the selected combo item, the channel list, the
				// time-division factor and the frames-per-packet count. The other numeric
				// arguments are fixed at zero.
				err=MX_370x.TransducerInitAndStartSequence(TransducerTypeIndex,
					Convert.ToUInt64(CB_NbrOfChannels.SelectedItem),//NbrOfChannel,
					ab_ChannelList,
					Convert.ToUInt64(CB_TimeDivision.Text),//Time division must be 5 or more									 
					0,//NbrOfSequence
					Convert.ToUInt64(Client.NbrOfFrames),
					0,
					0,
					0,
					0,
					0,
					0,
					0,
					DataFormat,
					0,  
					0,                          
					0,                          
					out i32_ErrorCode);
				// A non-zero return shows the code and leaves Stop disabled, which triggers the
				// cleanup call at the end of this method.
				if(err != 0)
				{
					MessageBox.Show("TransducerInitAndStartSequence Error : "+err.ToString(),"Function error",MessageBoxButtons.OK, MessageBoxIcon.Warning);
				}
				else
				{ 
					// The timer and the reader start together, and the controls that shape the
					// stream stay locked until Stop.
					DisplayTimer.Enabled=true;
					thread.Priority = ThreadPriority.Lowest;
					thread.Start();
					B_StopSequence.Enabled =   true;
					B_StartSequence.Enabled =   false;
					GB_SequenceConfig.Enabled =   false;
					GB_Trigger.Enabled =   false;     
					GB_ModuleSelectionBox.Enabled = false;
					this.RB_DisplayLast.Enabled = false;
					this.RB_DisplayAll.Enabled = false;
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception occur : "+ex.Message,"Function error",MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}
			// Stop still disabled means the start failed or threw. Calling Stop then closes the
			// socket and restores the controls, and it skips the module release because Stop
			// checks its own Enabled state.
			if(!B_StopSequence.Enabled)B_StopSequence_Click(sender, null); 
			
		}
		//------------------------------------------------------
		//------------------------------------------------------
		private void B_StopSequence_Click(object sender, System.EventArgs e)
		{  
		
			Int32 err = 0;
			Int32 i32_ErrorCode = 0;
			// The display stops first.
			DisplayTimer.Enabled=false;
			if(SocketClient != null)
			{
				// The stream client is stopped before its socket is shut down and closed.
				if(Client != null)Client.Stoop();
				try
				{
					if(SocketClient.Connected)SocketClient.Shutdown(SocketShutdown.Both);
					SocketClient.Close();
					SocketClient = null;
					GC.Collect();
				}
				catch(Exception e1)
				{
					MessageBox.Show("Socket close connection exception occur : "+e1.Message,"Function error",MessageBoxButtons.OK, MessageBoxIcon.Warning);
				}
			}

			// Only a running sequence, shown by Stop being enabled, is released on the module.
			// This way the cleanup call from a failed Start does not release a sequence that never
			// started.
			if(B_StopSequence.Enabled)
			{  
					try
					{
						err=MX_370x.TransducerStopAndReleaseSequence(out i32_ErrorCode);
						if(err != 0)
						{
							MessageBox.Show("TransducerStopAndReleaseSequence Error : "+err.ToString()
								,"Function error",MessageBoxButtons.OK, MessageBoxIcon.Warning);
						}
					}
					catch (Exception ex)
					{
						MessageBox.Show("Exception occur : "+ex.Message
							,"Function error",MessageBoxButtons.OK, MessageBoxIcon.Warning);
					}
			}

			// Control states are restored whether or not a sequence was running, so every caller
			// ends in the idle layout.
			B_StartSequence.Enabled =   true;
			B_StopSequence.Enabled =   false;
			GB_SequenceConfig.Enabled =   true;
			GB_Trigger.Enabled =   true;     
			GB_ModuleSelectionBox.Enabled = true;
			this.RB_DisplayLast.Enabled = true;
			this.RB_DisplayAll.Enabled = true;	
		}
		//------------------------------------------------------
		void ClientThreadFct()
		{
			byte[] ClientPacket;
			Int32 i;
			Int32 j=0;
			Int32 k=0;
			Int32 offs;
            Int32 beginIndex;
			UInt64 ul_CurrentValue;
			float f_CurrentValue;
			string[] frameTexts;
			// In last-only mode the loop starts at the final frame (index 9 with ten frames) and
			// uses one text slot. Otherwise every frame gets its own slot.
			if(this.DisplayOnlyLast)
			{
				//display only last value.
				beginIndex = Client.NbrOfFrames-1;
				frameTexts = new string[1];
            }
			else
            {
                beginIndex = 0;
				frameTexts = new string[Client.NbrOfFrames];
            }
			// Runs until ReadData returns null, and each packet holds NbrOfFrames frames back to
			// back.
			while((ClientPacket=Client.ReadData())!=null)
			{     
				k=0;
				for(i=beginIndex;i<Client.NbrOfFrames;i++)
				{
					// Value j of frame i starts at i*frameSize + j*4. With 4 channels, value 2 of
					// frame 9 starts at 144 + 8 = 152.
					offs = i*Client.SingleFramesSize;
					frameTexts[k]="";
					// When bit 0x04 is set, values are read as 32-bit floats. Otherwise they are
					// read as 32-bit unsigned values and shown in hex.
					if((DataFormat&0x04)==0x04)
					{
                        frameTexts[k] += ("Channel mm value(s) :");
						for(j=0;j<this.DataStreamNbrOfValues;j++)
						{
							f_CurrentValue = BitConverter.ToSingle(ClientPacket,offs+j*4);
							frameTexts[k]+=(" "+f_CurrentValue.ToString("F4")+" ");

                            // Each sample overwrites the slot for its channel, so after a run each
                            // channel holds the last value decoded for it.
                            this.offset.dOffset[this.channelList[j]] = Convert.ToDouble(f_CurrentValue);
						}
					}
					else
					{
						frameTexts[k]+=("Channel Hex value(s) :");
						for(j=0;j<this.DataStreamNbrOfValues;j++)
						{
							ul_CurrentValue = BitConverter.ToUInt32(ClientPacket,offs+j*4);
							frameTexts[k]+=(" "+ul_CurrentValue.ToString("X"));
							this.offset.dOffset[this.channelList[j]] = Convert.ToDouble(ul_CurrentValue);
						}
					}
                    frameTexts[k]+=Environment.NewLine;
                    k++;
				}//end foreach sequence
                // Last-only mode replaces the text on each packet. All mode appends instead, so
                // the text keeps growing for the whole run.
                if (this.DisplayOnlyLast)
                {
                    this.DisplayText = string.Concat(frameTexts);
                }
                else
                {
                    this.DisplayText += string.Concat(frameTexts);
                }
			}
		}
		private void DisplayTimer_Tick(object sender, System.EventArgs e)
		{
			// Runs on the UI thread, copying whatever text the reader thread last left.
			TB_Values.Text=DisplayText;		
		}

        private void F_SetOffset_FormClosed(object sender, FormClosedEventArgs e)
        {
            // Stop checks the socket and button state itself, so when nothing is running this call
            // only resets control states.
            B_StopSequence_Click(sender, null);
        }

		private void setOffsetButton_Click(object sender, System.EventArgs e)
		{
			Int32 err = 0;
			Int32 i32_ErrorCode = 0;

            // Any running stream is stopped first. All sixteen slots are then zeroed and sent, so
            // the module starts from zero offsets.
            B_StopSequence_Click(null, null);
            for (int i = 0; i < 16; i++)
            {
                this.offset.dOffset[i] = 0;
            }

            try
            {
                // The four trailing numeric arguments are fixed at zero, as in every
                // TransducerSetOffset call here.
                err = MX_370x.TransducerSetOffset(this.offset,0, 0, 0, 0,out i32_ErrorCode);
            }
            catch (Exception ex)
            {
                MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
			if(err != 0)
			{
				MessageBox.Show("TransducerSetOffset Error : "+err.ToString()
					,"Function error",MessageBoxButtons.OK, MessageBoxIcon.Warning);
			}

            // Runs a short acquisition: Start launches the reader, the UI thread sleeps one second
            // while the reader fills offset.dOffset, and Stop ends it. The display timer cannot
            // tick during the sleep.
            B_StartSequence_Click(null, null);
            System.Threading.Thread.Sleep(1000);
            B_StopSequence_Click(null, null);

            try
            {
                // Uploads the captured values, with channels outside the sequence left at 0. If
                // Start failed, the array is still all zeros.
                err = MX_370x.TransducerSetOffset(this.offset, 0, 0, 0, 0, out i32_ErrorCode);
            }
            catch (Exception ex)
            {
                MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            if (err != 0)
            {
                MessageBox.Show("TransducerSetOffset Error : " + err.ToString()
                    , "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }		
            
		}

        private void resetOffsetButton_Click(object sender, EventArgs e)
        {
            Int32 err = 0;
            Int32 i32_ErrorCode = 0;

            // Same stop-and-zero steps as Set Offset, but only the zero upload is sent.
            B_StopSequence_Click(null, null);
            for (int i = 0; i < 16; i++)
            {
                this.offset.dOffset[i] = 0;
            }
            try
            {
                err = MX_370x.TransducerSetOffset(this.offset, 0, 0, 0, 0, out i32_ErrorCode);
            }
            catch (Exception ex)
            {
                MessageBox.Show("Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            if (err != 0)
            {
                MessageBox.Show("TransducerSetOffset Error : " + err.ToString()
                    , "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }

        }
	}
}
