// Stand-in for the measurement module: the operations the six programs call, on simulated
// transducer channels whose positions move slowly with the time.
namespace ModuleStandIn
{
	using System;
	using System.Collections.Generic;
	using System.Diagnostics;
	using System.Globalization;
	using System.IO;
	using System.Linq;
	using System.Text;
	using System.Text.RegularExpressions;
	using System.Threading;

	public sealed class Module
	{
		private const int EBUSY = 16;
		private const int EINVAL = 22;
		private const double FullScale = 16777215;
		private static readonly Dictionary<int, string> ErrnoTexts = new Dictionary<int, string>
		{
			{ EBUSY, "Device or resource busy" },
			{ EINVAL, "Invalid argument" },
		};

		private readonly object sync = new object();
		private readonly string moduleType;
		private readonly string tablePath;
		private readonly int channelCount;
		private readonly List<Transducer> types;
		private readonly StreamServer dataServer;
		private readonly StreamServer eventServer;
		private readonly double[] offsets = new double[16];
		private Run autoRefresh;
		private Run sequence;
		private Run minMax;
		private int calibrationStatus;
		private ulong calibrationResult;
		private DateTime calibrationSince;
		private int calibrationChannel;
		private Transducer calibrationType;

		public Module(string moduleType, string tablePath, StreamServer dataServer, StreamServer eventServer)
		{
			this.moduleType = moduleType;
			this.tablePath = tablePath;
			this.dataServer = dataServer;
			this.eventServer = eventServer;
			types = File.ReadAllLines(tablePath).Where(l => l.Trim().Length > 0 && !l.StartsWith("#")).Select(Transducer.Parse).ToList();
			channelCount = 16;
			foreach (string pattern in new[] { "MX37[0-9]+-([0-9]+)-[a-zA-Z]+", "MX37[0-9]+-[a-zA-Z]+-([0-9]+)", "MSX-E37[0-9]+-DIO-[a-zA-Z]+-([0-9]+)" })
			{
				Match match = Regex.Match(moduleType, pattern);
				if (match.Success)
				{
					channelCount = Math.Min(16, int.Parse(match.Groups[1].Value));
					break;
				}
			}
		}

		/// <summary>
		/// Ends every acquisition.
		/// </summary>
		public void StopAll()
		{
			lock (sync) autoRefresh = sequence = minMax = null;
		}

		public void Invoke(string operation, SoapArgs args, SoapReply reply)
		{
			lock (sync)
			{
				switch (operation)
				{
					case "GetModuleType":
						reply.Int("iReturnValue", 0);
						reply.Bytes("pcModuleType", Encoding.ASCII.GetBytes(moduleType));
						break;
					case "Strerror":
						string text;
						bool known = ErrnoTexts.TryGetValue(args.Int("iErrno"), out text);
						reply.Default(known ? 0 : -1, known ? 0 : EINVAL);
						reply.Bytes("pcBuffer", Encoding.ASCII.GetBytes(known ? text : ""));
						break;
					case "TransducerGetNbrOfType":
						reply.Int("iReturnValue", 0);
						reply.ULong("ulValue", (ulong)types.Count);
						break;
					case "TransducerGetTypeInformation":
						TypeInformation(args.ULong("ulIndex"), reply);
						break;
					case "TransducerInitAndStartAutoRefresh":
						Errno(reply, StartAutoRefresh(args));
						break;
					case "TransducerGetAutoRefreshValues":
						reply.Int("iReturnValue", autoRefresh == null ? -1 : 0);
						reply.ULongs("ulValue", autoRefresh == null ? new ulong[17] : autoRefresh.Values);
						break;
					case "TransducerStopAndReleaseAutoRefresh":
						autoRefresh = null;
						Errno(reply, 0);
						break;
					case "TransducerInitAndStartSequence":
						Errno(reply, StartSequence(args));
						break;
					case "TransducerStopAndReleaseSequence":
						sequence = null;
						Errno(reply, 0);
						break;
					case "TransducerSetOffset":
						double[] values = args.ArrayField("pdOffsetArray", "dOffset").Select(v => double.Parse(v, CultureInfo.InvariantCulture)).ToArray();
						Array.Copy(values, offsets, Math.Min(values.Length, offsets.Length));
						Errno(reply, 0);
						break;
					case "TransducerInitAndStartMinMaxAcquisition":
						Errno(reply, StartMinMax(args));
						break;
					case "TransducerGetMinMaxStatus":
						reply.Int("iReturnValue", minMax == null ? -1 : 0);
						reply.ULong("ulFlag", minMax == null ? 0 : minMax.Flag);
						reply.ULong("ulOverFlow", 0);
						reply.ULongs("pulMinValues", minMax == null ? new ulong[16] : minMax.Min);
						reply.ULongs("pulMaxValues", minMax == null ? new ulong[16] : minMax.Max);
						break;
					case "TransducerStopAndReleaseMinMaxAcquisition":
						minMax = null;
						Errno(reply, 0);
						break;
					case "TransducerInitPrimaryConnectionTest":
						Errno(reply, 0);
						break;
					case "TransducerTestPrimaryConnection":
						PrimaryTest(reply, 1);
						break;
					case "TransducerTestPrimaryShortCircuit":
					case "TransducerRearmPrimary":
						PrimaryTest(reply, 0);
						break;
					case "TransducerTestSecondaryConnection":
					case "TransducerTestSecondaryShortCircuit":
						bool present = args.ULong("ulChannel") < (ulong)channelCount;
						reply.Default(present ? 0 : -1, present ? 0 : EINVAL);
						reply.ULong("ulValue", present && operation == "TransducerTestSecondaryConnection" ? 1UL : 0UL);
						break;
					case "CalibrationStartWithPrimaryConnection":
						Errno(reply, StartCalibration(args));
						break;
					case "CalibrationGetCurrentStatus":
						CalibrationStatus(reply);
						break;
					case "CalibrationNextStep":
						Errno(reply, NextCalibrationStep());
						break;
					case "CalibrationBreak":
						bool running = calibrationStatus != 0 && calibrationStatus != 6;
						if (running) EndCalibration(1);
						Errno(reply, running ? 0 : EINVAL);
						break;
					case "DataBaseSaveTransducers":
						string table = "# name;calibration status;type value;frequency;impedance;nominal voltage;sensibility;range" + Environment.NewLine
							+ string.Join(Environment.NewLine, types.Select(t => t.ToString())) + Environment.NewLine;
						File.WriteAllText(tablePath, table);
						reply.Default(0, 0);
						reply.Bytes("sArray", Encoding.ASCII.GetBytes(table));
						break;
					default:
						throw new NotSupportedException("Unknown operation " + operation);
				}
			}
		}

		/// <summary>
		/// An int return with syserrno: 0, or -1 with the errno.
		/// </summary>
		private static void Errno(SoapReply reply, int errno)
		{
			reply.Int("iReturnValue", errno == 0 ? 0 : -1);
			reply.Int("syserrno", errno);
		}

		private void TypeInformation(ulong index, SoapReply reply)
		{
			Transducer type = index < (ulong)types.Count ? types[(int)index] : new Transducer { Name = "" };
			reply.Int("iReturnValue", index < (ulong)types.Count ? 0 : -1);
			reply.ULong("ulTransducerSelectionIndex", index);
			reply.Bytes("pcName", Encoding.ASCII.GetBytes(type.Name));
			reply.ULong("ulCalibrationStatus", type.CalibrationStatus);
			reply.ULong("ulType", type.TypeValue);
			reply.ULong("ulFrequency", type.Frequency);
			reply.ULong("ulImpedance", type.Impedance);
			reply.Double("dVeff", type.NominalVoltage);
			reply.Double("dSensibility", type.Sensibility);
			reply.Double("dRange", type.Range);
		}

		private Transducer Type(ulong selection)
		{
			return selection < (ulong)types.Count ? types[(int)selection] : null;
		}

		// --------------------------- Simulated channels ---------------------------

		/// <summary>
		/// The position of a channel in mm: a slow swing over 80 % of the range, each channel in
		/// its own phase, with a small two-second ripple.
		/// </summary>
		private static double Position(int channel, Transducer type, DateTime time)
		{
			double seconds = (time - new DateTime(1970, 1, 1)).TotalSeconds;
			double phase = channel * 0.7;
			return type.Range * (0.8 * Math.Sin(2 * Math.PI * seconds / 600 + phase) + 0.02 * Math.Sin(2 * Math.PI * seconds / 2 + phase));
		}

		/// <summary>
		/// The raw 24-bit value of a channel: 0 to 16777215 spans -range to +range mm.
		/// </summary>
		private static ulong Raw(int channel, Transducer type, DateTime time)
		{
			double raw = (Position(channel, type, time) + type.Range) / (2 * type.Range) * FullScale;
			return (ulong)Math.Round(Math.Max(0, Math.Min(FullScale, raw)));
		}

		/// <summary>
		/// One 4-byte value of a frame: the metric value less the channel's offset, as a float in
		/// mm, or the raw value; inverted when asked.
		/// </summary>
		private void WriteValue(BinaryWriter frame, int channel, Transducer type, DateTime time, bool metric, bool invert)
		{
			if (metric)
			{
				double mm = Position(channel, type, time) - offsets[channel];
				frame.Write((float)(invert ? -mm : mm));
			}
			else
			{
				ulong raw = Raw(channel, type, time);
				frame.Write((uint)(invert ? (ulong)FullScale - raw : raw));
			}
		}

		private static void WriteTimeStamp(BinaryWriter frame, TimeSpan sinceEpoch)
		{
			frame.Write((uint)(sinceEpoch.Ticks / TimeSpan.TicksPerSecond));
			frame.Write((uint)(sinceEpoch.Ticks % TimeSpan.TicksPerSecond / 10));
		}

		// --------------------------- Acquisitions ---------------------------

		private int StartAutoRefresh(SoapArgs args)
		{
			var run = new Run(Type(args.ULong("ulTransducerSelection")), args.ULong("ulChannelMask"), args.ULong("ulOption1"));
			if (run.Type == null || run.Mask == 0 || run.Mask >> channelCount != 0 || args.ULong("ulDivisionFactor") < 5) return EINVAL;
			if (autoRefresh != null) return EBUSY;
			run.Values = new ulong[17];
			autoRefresh = run;
			StartTicks(args.ULong("ulDivisionFactor"), () =>
			{
				if (autoRefresh != run) return false;
				DateTime now = DateTime.UtcNow;
				var frame = new BinaryWriter(new MemoryStream());
				if ((run.Format & 0x1) != 0) WriteTimeStamp(frame, now - new DateTime(1970, 1, 1));
				frame.Write((uint)++run.Counter);
				run.Values[0] = run.Counter;
				foreach (int channel in run.Channels(channelCount))
				{
					run.Values[channel + 1] = Raw(channel, run.Type, now);
					WriteValue(frame, channel, run.Type, now, (run.Format & 0x2) != 0, (run.Format & 0x4) != 0);
				}
				dataServer.Send(((MemoryStream)frame.BaseStream).ToArray());
				return true;
			});
			return 0;
		}

		private int StartSequence(SoapArgs args)
		{
			var run = new Run(Type(args.ULong("ulTransducerSelection")), 0, args.ULong("ulOption1"));
			int[] list = args.ArrayField("pulChannelList", "ulValue").Select(v => int.Parse(v, CultureInfo.InvariantCulture))
				.Take((int)Math.Min(16, args.ULong("ulNbrOfChannel"))).ToArray();
			ulong nbrOfSequence = args.ULong("ulNbrOfSequence");
			ulong perTransfer = args.ULong("ulNbrMaxSequenceToTransfer");
			if (run.Type == null || list.Length == 0 || list.Any(c => c >= channelCount) || perTransfer == 0 || args.ULong("ulDivisionFactor") < 5) return EINVAL;
			if (sequence != null) return EBUSY;
			sequence = run;
			DateTime start = DateTime.UtcNow;
			var packet = new BinaryWriter(new MemoryStream());
			ulong framesInPacket = 0;
			StartTicks(args.ULong("ulDivisionFactor"), () =>
			{
				if (sequence != run || (nbrOfSequence != 0 && run.Counter == nbrOfSequence)) return false;
				DateTime now = DateTime.UtcNow;
				if ((run.Format & 0x1) != 0) WriteTimeStamp(packet, now - new DateTime(1970, 1, 1));
				if ((run.Format & 0x10) != 0) WriteTimeStamp(packet, now - start);
				if ((run.Format & 0x2) != 0) packet.Write((uint)run.Counter);
				run.Counter++;
				foreach (int channel in list)
				{
					WriteValue(packet, channel, run.Type, now, (run.Format & 0x4) != 0, (run.Format & 0x8) != 0);
				}
				if (++framesInPacket == perTransfer || run.Counter == nbrOfSequence)
				{
					dataServer.Send(((MemoryStream)packet.BaseStream).ToArray());
					packet = new BinaryWriter(new MemoryStream());
					framesInPacket = 0;
				}
				return true;
			});
			return 0;
		}

		private int StartMinMax(SoapArgs args)
		{
			var run = new Run(Type(args.ULong("ulTransducerSelection")), args.ULong("ulChannelMask"), 0);
			ulong stopMask = args.ULong("ulStopChannelMask");
			ulong condition = args.ULong("ulStopCondition");
			ulong stopValue = args.ULong("ulStopValue");
			if (run.Type == null || run.Mask == 0 || (run.Mask | stopMask) >> channelCount != 0 || args.ULong("ulDivisionFactor") < 5) return EINVAL;
			if (minMax != null) return EBUSY;
			run.Min = new ulong[16];
			run.Max = new ulong[16];
			minMax = run;
			Func<bool> sample = () =>
			{
				if (minMax != run || run.Flag == 2) return false;
				DateTime now = DateTime.UtcNow;
				foreach (int channel in run.Channels(channelCount))
				{
					ulong raw = Raw(channel, run.Type, now);
					run.Min[channel] = run.Counter == 0 ? raw : Math.Min(run.Min[channel], raw);
					run.Max[channel] = run.Counter == 0 ? raw : Math.Max(run.Max[channel], raw);
				}
				run.Counter++;
				for (int channel = 0; channel < channelCount; channel++)
				{
					ulong raw = Raw(channel, run.Type, now);
					if ((stopMask >> channel & 1) != 0 && ((condition == 1 && raw < stopValue) || (condition == 2 && raw > stopValue)))
					{
						run.Flag = 2;
					}
				}
				return run.Flag != 2;
			};
			if (sample()) StartTicks(args.ULong("ulDivisionFactor"), sample);
			return 0;
		}

		/// <summary>
		/// Calls the tick every time division in ms, under the module's lock, until it returns
		/// false.
		/// </summary>
		private void StartTicks(ulong timeDivision, Func<bool> tick)
		{
			double period = timeDivision;
			new Thread(() =>
			{
				Stopwatch watch = Stopwatch.StartNew();
				for (long count = 1; ; count++)
				{
					int wait = (int)(count * period - watch.Elapsed.TotalMilliseconds);
					if (wait > 0) Thread.Sleep(wait);
					lock (sync)
					{
						if (!tick()) return;
					}
				}
			}) { IsBackground = true }.Start();
		}

		// --------------------------- Diagnostic ---------------------------

		/// <summary>
		/// The simulated primary line is connected and not short-circuited; each test sends its
		/// status as a driver event.
		/// </summary>
		private void PrimaryTest(SoapReply reply, ulong status)
		{
			reply.Default(0, 0);
			reply.ULong("ulValue", status);
			eventServer.Send(new byte[] { 0, 2, 2, (byte)status });
		}

		// --------------------------- Calibration ---------------------------

		private int StartCalibration(SoapArgs args)
		{
			Transducer type = Type(args.ULong("ulTransducerIndex"));
			ulong channel = args.ULong("ulChannel");
			if (type == null || channel >= (ulong)channelCount) return EINVAL;
			if (calibrationStatus != 0 && calibrationStatus != 6) return EBUSY;
			calibrationType = type;
			calibrationChannel = (int)channel;
			calibrationStatus = 1;
			calibrationSince = DateTime.UtcNow;
			return 0;
		}

		/// <summary>
		/// Running states (1, 3, 5, 8) move on by themselves after a second; waiting states (2, 4,
		/// 7) move on at the next step; state 6 holds the result.
		/// </summary>
		private void CalibrationStatus(SoapReply reply)
		{
			DateTime now = DateTime.UtcNow;
			if (now - calibrationSince >= TimeSpan.FromSeconds(1))
			{
				switch (calibrationStatus)
				{
					case 1: calibrationStatus = 2; calibrationSince = now; break;
					case 3: calibrationStatus = 4; calibrationSince = now; break;
					case 5: calibrationStatus = 7; calibrationSince = now; break;
					case 8:
						calibrationType.CalibrationStatus = 1;
						EndCalibration(0);
						break;
				}
			}
			ulong value = calibrationResult;
			if (calibrationStatus == 1 || calibrationStatus == 8)
			{
				double volts = Math.Min(2.8, calibrationType.NominalVoltage) * (0.98 + 0.02 * Math.Sin(2 * Math.PI * (now - new DateTime(1970, 1, 1)).TotalSeconds));
				value = (ulong)Math.Round((volts + 2.8) / 5.6 * FullScale);
			}
			else if (calibrationStatus >= 2 && calibrationStatus <= 7 && calibrationStatus != 6)
			{
				value = Raw(calibrationChannel, calibrationType, now);
			}
			reply.Int("iReturnValue", 0);
			reply.ULong("ulStatus", (ulong)calibrationStatus);
			reply.ULong("ulDigitalValue", value);
		}

		private int NextCalibrationStep()
		{
			if (calibrationStatus != 2 && calibrationStatus != 4 && calibrationStatus != 7) return EINVAL;
			calibrationStatus = calibrationStatus == 2 ? 3 : calibrationStatus == 4 ? 5 : 8;
			calibrationSince = DateTime.UtcNow;
			return 0;
		}

		private void EndCalibration(ulong result)
		{
			calibrationStatus = 6;
			calibrationResult = result;
		}

		/// <summary>
		/// One acquisition: its transducer type, channel mask, data format and what it gathered.
		/// </summary>
		private sealed class Run
		{
			public readonly Transducer Type;
			public readonly ulong Mask;
			public readonly ulong Format;
			public ulong Counter;
			public ulong Flag;
			public ulong[] Values;
			public ulong[] Min;
			public ulong[] Max;

			public Run(Transducer type, ulong mask, ulong format)
			{
				Type = type;
				Mask = mask;
				Format = format;
			}

			public IEnumerable<int> Channels(int channelCount)
			{
				return Enumerable.Range(0, channelCount).Where(c => (Mask >> c & 1) != 0);
			}
		}
	}

	/// <summary>
	/// One row of the transducer table file.
	/// </summary>
	public sealed class Transducer
	{
		public string Name;
		public ulong CalibrationStatus;
		public ulong TypeValue;
		public ulong Frequency;
		public ulong Impedance;
		public double NominalVoltage;
		public double Sensibility;
		public double Range;

		public static Transducer Parse(string line)
		{
			string[] f = line.Split(';');
			CultureInfo c = CultureInfo.InvariantCulture;
			return new Transducer
			{
				Name = f[0].Trim(),
				CalibrationStatus = ulong.Parse(f[1], c),
				TypeValue = ulong.Parse(f[2], c),
				Frequency = ulong.Parse(f[3], c),
				Impedance = ulong.Parse(f[4], c),
				NominalVoltage = double.Parse(f[5], c),
				Sensibility = double.Parse(f[6], c),
				Range = double.Parse(f[7], c),
			};
		}

		public override string ToString()
		{
			return string.Join(";", Name, CalibrationStatus, TypeValue, Frequency, Impedance,
				NominalVoltage.ToString(CultureInfo.InvariantCulture), Sensibility.ToString(CultureInfo.InvariantCulture), Range.ToString(CultureInfo.InvariantCulture));
		}
	}
}
