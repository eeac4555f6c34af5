// Stand-in for the measurement module: its SOAP 1.1 RPC/encoded service on port 5555, answering
// the MXCommon and MX370x operations on the same URL.
namespace ModuleStandIn
{
	using System;
	using System.Collections.Generic;
	using System.Globalization;
	using System.IO;
	using System.Linq;
	using System.Net;
	using System.Security;
	using System.Text;
	using System.Threading;
	using System.Xml.Linq;

	public sealed class SoapServer
	{
		private const string Envelope = "http://schemas.xmlsoap.org/soap/envelope/";
		private readonly HttpListener listener = new HttpListener();
		private readonly Module module;
		private readonly StreamServer dataServer;
		private readonly StreamServer eventServer;

		public SoapServer(string address, int port, Module module, StreamServer dataServer, StreamServer eventServer)
		{
			this.module = module;
			this.dataServer = dataServer;
			this.eventServer = eventServer;
			listener.Prefixes.Add("http://" + address + ":" + port + "/");
			listener.Start();
			new Thread(Loop) { IsBackground = true }.Start();
		}

		public void Stop()
		{
			module.StopAll();
			listener.Stop();
			dataServer.Stop();
			eventServer.Stop();
		}

		private void Loop()
		{
			while (listener.IsListening)
			{
				HttpListenerContext context;
				try
				{
					context = listener.GetContext();
				}
				catch (Exception)
				{
					return;
				}
				ThreadPool.QueueUserWorkItem(_ => Answer(context));
			}
		}

		private void Answer(HttpListenerContext context)
		{
			string body;
			int status = 200;
			try
			{
				XDocument request = XDocument.Load(context.Request.InputStream);
				XElement requestBody = request.Root.Element(XName.Get("Body", Envelope));
				XElement operation = requestBody.Elements().First();
				var reply = new SoapReply(operation.Name.NamespaceName);
				module.Invoke(operation.Name.LocalName, new SoapArgs(operation, requestBody), reply);
				body = reply.ToEnvelope(operation.Name.LocalName + "Response");
			}
			catch (Exception ex)
			{
				status = 500;
				body = "<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"" + Envelope + "\"><soap:Body><soap:Fault>"
					+ "<faultcode>soap:Server</faultcode><faultstring>" + SecurityElement.Escape(ex.Message) + "</faultstring>"
					+ "</soap:Fault></soap:Body></soap:Envelope>";
			}
			byte[] bytes = Encoding.UTF8.GetBytes(body);
			context.Response.StatusCode = status;
			context.Response.ContentType = "text/xml; charset=utf-8";
			context.Response.ContentLength64 = bytes.Length;
			context.Response.OutputStream.Write(bytes, 0, bytes.Length);
			context.Response.Close();
		}
	}

	/// <summary>
	/// The parameters of one request, by name; a multi-reference (href) value is followed to the
	/// element of its id.
	/// </summary>
	public sealed class SoapArgs
	{
		private readonly XElement operation;
		private readonly XElement body;

		public SoapArgs(XElement operation, XElement body)
		{
			this.operation = operation;
			this.body = body;
		}

		private XElement Resolve(XElement element)
		{
			while (element != null && element.Attribute("href") != null)
			{
				string id = element.Attribute("href").Value.TrimStart('#');
				element = body.Descendants().First(e => (string)e.Attribute("id") == id);
			}
			return element;
		}

		private XElement Get(XElement parent, string name)
		{
			XElement element = Resolve(parent.Elements().FirstOrDefault(e => e.Name.LocalName == name));
			if (element == null) throw new ArgumentException("Missing parameter " + name);
			return element;
		}

		public ulong ULong(string name)
		{
			return ulong.Parse(Get(operation, name).Value, CultureInfo.InvariantCulture);
		}

		public int Int(string name)
		{
			return int.Parse(Get(operation, name).Value, CultureInfo.InvariantCulture);
		}

		/// <summary>
		/// The items of the array field of a struct parameter, as text.
		/// </summary>
		public string[] ArrayField(string name, string field)
		{
			return Get(Get(operation, name), field).Elements().Select(e => Resolve(e).Value).ToArray();
		}
	}

	/// <summary>
	/// The return value and out parameters of one answer, in the order they are added.
	/// </summary>
	public sealed class SoapReply
	{
		private readonly string space;
		private readonly StringBuilder parts = new StringBuilder();

		public SoapReply(string space)
		{
			this.space = space;
		}

		private void Add(string name, string type, string value)
		{
			parts.Append("<" + name + " xsi:type=\"" + type + "\">" + value + "</" + name + ">");
		}

		public void Int(string name, int value)
		{
			Add(name, "xsd:int", value.ToString(CultureInfo.InvariantCulture));
		}

		public void ULong(string name, ulong value)
		{
			Add(name, "xsd:unsignedLong", value.ToString(CultureInfo.InvariantCulture));
		}

		public void Double(string name, double value)
		{
			Add(name, "xsd:double", value.ToString("R", CultureInfo.InvariantCulture));
		}

		public void Bytes(string name, byte[] value)
		{
			Add(name, "xsd:base64Binary", Convert.ToBase64String(value));
		}

		public void ULongs(string name, IList<ulong> values)
		{
			parts.Append("<" + name + " xsi:type=\"soapenc:Array\" soapenc:arrayType=\"xsd:unsignedLong[" + values.Count + "]\">");
			foreach (ulong value in values)
			{
				Add("item", "xsd:unsignedLong", value.ToString(CultureInfo.InvariantCulture));
			}
			parts.Append("</" + name + ">");
		}

		/// <summary>
		/// A DefaultResponse return, as sResponse.
		/// </summary>
		public void Default(int returnValue, int syserrno)
		{
			parts.Append("<sResponse xsi:type=\"tns:DefaultResponse\">");
			Int("iReturnValue", returnValue);
			Int("syserrno", syserrno);
			parts.Append("</sResponse>");
		}

		public string ToEnvelope(string responseName)
		{
			return "<?xml version=\"1.0\" encoding=\"utf-8\"?>"
				+ "<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\""
				+ " xmlns:soapenc=\"http://schemas.xmlsoap.org/soap/encoding/\""
				+ " xmlns:xsi=\"http://www.w3.org/2001/XMLSchema-instance\""
				+ " xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\" xmlns:tns=\"" + space + "\">"
				+ "<soap:Body soap:encodingStyle=\"http://schemas.xmlsoap.org/soap/encoding/\">"
				+ "<tns:" + responseName + ">" + parts + "</tns:" + responseName + ">"
				+ "</soap:Body></soap:Envelope>";
		}
	}
}
