// GSIS stand-in: the tax registry's RgWsPublic SOAP service on 127.0.0.1; rgWsPublicAfmMethod answers from Records.xml.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace GsisStandIn
{
	static class Program
	{
		static readonly XNamespace Env = "http://www.w3.org/2003/05/soap-envelope";
		static readonly XNamespace Srvc = "http://gr/gsis/rgwspublic/RgWsPublic.wsdl";
		static readonly XNamespace Types = "http://gr/gsis/rgwspublic/RgWsPublic.wsdl/types/";
		static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";

		// The fields of RgWsPublicBasicRt_out, in the service's order.
		static readonly string[] BasicFields = {
			"afm", "stopDate", "postalAddressNo", "doyDescr", "doy", "onomasia", "legalStatusDescr", "registDate",
			"deactivationFlag", "deactivationFlagDescr", "postalAddress", "firmFlagDescr", "commerTitle",
			"postalAreaDescription", "INiFlagDescr", "postalZipCode" };

		static Dictionary<string, XElement> records;
		static long callSeq;

		static int Main(string[] args)
		{
			int port = 8096;
			string file = Path.Combine(AppContext.BaseDirectory, "Records.xml");
			for (int i = 0; i + 1 < args.Length; i += 2)
			{
				if (args[i] == "--port") port = int.Parse(args[i + 1]);
				else if (args[i] == "--records") file = args[i + 1];
			}
			records = XDocument.Load(file).Root.Elements("record").ToDictionary(r => (string)r.Attribute("afm"));
			callSeq = DateTime.UtcNow.Ticks % 100000000;

			var listener = new HttpListener();
			listener.Prefixes.Add($"http://127.0.0.1:{port}/webtax2/wsgsis/RgWsPublic/");
			listener.Start();
			Console.WriteLine($"GSIS stand-in on http://127.0.0.1:{port}/webtax2/wsgsis/RgWsPublic/RgWsPublicPort, {records.Count} records");
			while (true)
			{
				var context = listener.GetContext();
				ThreadPool.QueueUserWorkItem(_ => Answer(context));
			}
		}

		static void Answer(HttpListenerContext context)
		{
			int status = 200;
			XDocument answer;
			try
			{
				string body;
				using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
					body = reader.ReadToEnd();
				// Reads no security header, so any caller gets an answer, unlike the public
				// registry service, which requires the caller's credentials with each call.
				var call = XDocument.Parse(body).Descendants().FirstOrDefault(e => e.Name.LocalName == "rgWsPublicAfmMethod");
				if (context.Request.HttpMethod != "POST" || call == null)
					throw new InvalidOperationException("rgWsPublicAfmMethod expected");
				string afm = call.Descendants().FirstOrDefault(e => e.Name.LocalName == "afmCalledFor")?.Value.Trim() ?? "";
				answer = Response(afm);
			}
			catch (Exception ex)
			{
				status = 500;
				answer = new XDocument(new XElement(Env + "Envelope", new XAttribute(XNamespace.Xmlns + "env", Env),
					new XElement(Env + "Body", new XElement(Env + "Fault",
						new XElement(Env + "Code", new XElement(Env + "Value", "env:Sender")),
						new XElement(Env + "Reason", new XElement(Env + "Text", ex.Message))))));
			}
			byte[] bytes = Encoding.UTF8.GetBytes(answer.Declaration + answer.ToString(SaveOptions.DisableFormatting));
			// Each answer closes its connection: a client's idle kept-alive connection would meet the listener's idle timeout.
			context.Response.KeepAlive = false;
			context.Response.StatusCode = status;
			context.Response.ContentType = "application/soap+xml; charset=utf-8";
			context.Response.ContentLength64 = bytes.Length;
			context.Response.OutputStream.Write(bytes, 0, bytes.Length);
			context.Response.Close();
		}

		// The registry's record of the VAT number, or the service's error answer when it holds none.
		static XDocument Response(string afm)
		{
			records.TryGetValue(afm, out var record);
			var basic = new XElement(Srvc + "RgWsPublicBasicRt_out");
			foreach (string field in BasicFields)
			{
				// A found record always gets deactivationFlag 1 and a fixed description, whatever
				// the record holds, whereas the registry reports each number's own state. An
				// unknown number gives nil for every field.
				string value = record == null ? null
					: field == "afm" ? afm
					: field == "deactivationFlag" ? "1"
					: field == "deactivationFlagDescr" ? "ΕΝΕΡΓΟΣ ΑΦΜ"
					: (string)record.Element(field);
				basic.Add(string.IsNullOrEmpty(value)
					? new XElement(Types + field, new XAttribute(Xsi + "nil", "true"))
					: new XElement(Types + field, value));
			}
			var activities = new XElement(Srvc + "arrayOfRgWsPublicFirmActRt_out");
			foreach (var activity in record?.Elements("activity") ?? Enumerable.Empty<XElement>())
			{
				string kind = (string)activity.Attribute("kind");
				activities.Add(new XElement(Types + "RgWsPublicFirmActRtUser",
					new XElement(Types + "firmActDescr", activity.Value),
					new XElement(Types + "firmActKind", kind),
					new XElement(Types + "firmActKindDescr", kind == "1" ? "ΚΥΡΙΑ" : "ΔΕΥΤΕΡΕΥΟΥΣΑ"),
					new XElement(Types + "firmActCode", (string)activity.Attribute("code"))));
			}
			var error = record != null
				? new XElement(Srvc + "pErrorRec_out",
					new XElement(Types + "errorDescr", new XAttribute(Xsi + "nil", "true")),
					new XElement(Types + "errorCode", new XAttribute(Xsi + "nil", "true")))
				: new XElement(Srvc + "pErrorRec_out",
					new XElement(Types + "errorDescr", "Ο Α.Φ.Μ. για τον οποίο ζητούνται πληροφορίες δεν ανήκει και δεν ανήκε ποτέ σε νομικό πρόσωπο, νομική οντότητα, ή φυσικό πρόσωπο με εισόδημα από επιχειρηματική δραστηριότητα."),
					new XElement(Types + "errorCode", "RG_WS_PUBLIC_EPIT_NF"));
			return new XDocument(new XDeclaration("1.0", "UTF-8", null),
				new XElement(Env + "Envelope",
					new XAttribute(XNamespace.Xmlns + "env", Env),
					new XAttribute(XNamespace.Xmlns + "xsi", Xsi),
					new XElement(Env + "Header"),
					new XElement(Env + "Body",
						new XElement(Srvc + "rgWsPublicAfmMethodResponse",
							new XAttribute(XNamespace.Xmlns + "srvc", Srvc),
							new XAttribute("xmlns", Types),
							basic, activities,
							new XElement(Srvc + "pCallSeqId_out", Interlocked.Increment(ref callSeq)),
							error))));
		}
	}
}
