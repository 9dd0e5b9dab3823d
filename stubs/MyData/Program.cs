// myDATA stand-in: AADE's myDATA REST service (SendInvoices, CancelInvoice, RequestTransmittedDocs, RequestDocs) on 127.0.0.1; it keeps what it is sent and answers from it.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace MyDataStandIn
{
	static class Program
	{
		static readonly XNamespace Inv = "http://www.aade.gr/myDATA/invoice/v1.0";
		static readonly XNamespace Icls = "https://www.aade.gr/myDATA/incomeClassificaton/v1.0";
		static readonly XNamespace Ecls = "https://www.aade.gr/myDATA/expensesClassificaton/v1.0";
		static readonly CultureInfo Inv0 = CultureInfo.InvariantCulture;

		// The document kinds of the service (the model's InvoiceType) and the VAT rate of each VAT category (8.2).
		static readonly HashSet<string> InvoiceTypes = new HashSet<string> {
			"1.1", "1.2", "1.3", "1.4", "1.5", "1.6", "2.1", "2.2", "2.3", "2.4", "3.1", "3.2", "4", "5.1", "5.2", "6.1", "6.2",
			"7.1", "8.1", "8.2", "11.1", "11.2", "11.3", "11.4", "11.5", "12", "13.1", "13.2", "13.3", "13.4", "13.30", "13.31",
			"14.1", "14.2", "14.3", "14.4", "14.5", "14.30", "14.31", "15.1", "16.1", "17.1", "17.2", "17.3", "17.4", "17.5", "17.6" };
		static readonly Dictionary<int, decimal> VatRates = new Dictionary<int, decimal> {
			{ 1, 24 }, { 2, 13 }, { 3, 6 }, { 4, 17 }, { 5, 9 }, { 6, 4 }, { 7, 0 }, { 8, 0 } };

		static Dictionary<string, XElement> users;
		static XElement store;
		static string storeFile;
		static int pageSize = 100;
		static readonly object gate = new object();

		static int Main(string[] args)
		{
			int port = 8097;
			string usersFile = Path.Combine(AppContext.BaseDirectory, "Users.xml");
			string data = Path.Combine(Path.GetTempPath(), "mydata-stand-in");
			for (int i = 0; i + 1 < args.Length; i += 2)
			{
				if (args[i] == "--port") port = int.Parse(args[i + 1]);
				else if (args[i] == "--users") usersFile = args[i + 1];
				else if (args[i] == "--data") data = args[i + 1];
				else if (args[i] == "--page") pageSize = int.Parse(args[i + 1]);
			}
			users = XDocument.Load(usersFile).Root.Elements("user").ToDictionary(u => (string)u.Attribute("id"));
			Directory.CreateDirectory(data);
			storeFile = Path.Combine(data, "store.xml");
			store = File.Exists(storeFile) ? XElement.Load(storeFile) : new XElement("store", new XAttribute("lastMark", "400000000000000"));

			var listener = new HttpListener();
			listener.Prefixes.Add($"http://127.0.0.1:{port}/");
			listener.Start();
			Console.WriteLine($"myDATA stand-in on http://127.0.0.1:{port}/, {users.Count} users, {store.Elements("doc").Count()} documents kept in {storeFile}");
			while (true)
			{
				var context = listener.GetContext();
				ThreadPool.QueueUserWorkItem(_ => Answer(context));
			}
		}

		static void Answer(HttpListenerContext context)
		{
			var request = context.Request;
			int status = 200;
			string text;
			try
			{
				string method = request.Url.AbsolutePath.TrimEnd('/').Split('/').Last();
				users.TryGetValue(request.Headers["aade-user-id"] ?? "", out var user);
				if (user == null || (string)user.Attribute("key") != request.Headers["Ocp-Apim-Subscription-Key"])
				{
					status = 401;
					text = "Access denied: unknown aade-user-id or wrong Ocp-Apim-Subscription-Key.";
				}
				else
				{
					string vat = (string)user.Attribute("vatNumber");
					string body;
					using (var reader = new StreamReader(request.InputStream, Encoding.UTF8))
						body = reader.ReadToEnd();
					XElement answer;
					lock (gate)
					{
						switch (method.ToLowerInvariant())
						{
							case "sendinvoices" when request.HttpMethod == "POST": answer = SendInvoices(body, user); break;
							case "cancelinvoice" when request.HttpMethod == "POST": answer = CancelInvoice(request.QueryString["mark"], vat); break;
							case "requesttransmitteddocs" when request.HttpMethod == "GET": answer = Requested(request, vat, "issuer"); break;
							case "requestdocs" when request.HttpMethod == "GET": answer = Requested(request, vat, "counterpart"); break;
							default: throw new ArgumentException($"{request.HttpMethod} {method} is not a method of the service.");
						}
					}
					text = new XDeclaration("1.0", "utf-8", null) + answer.ToString(SaveOptions.DisableFormatting);
				}
			}
			catch (Exception ex)
			{
				status = 400;
				text = ex.Message;
			}
			byte[] bytes = Encoding.UTF8.GetBytes(text);
			// Each answer closes its connection: a client's idle kept-alive connection would meet the listener's idle timeout.
			context.Response.KeepAlive = false;
			context.Response.StatusCode = status;
			context.Response.ContentType = status == 200 ? "application/xml; charset=utf-8" : "text/plain; charset=utf-8";
			context.Response.ContentLength64 = bytes.Length;
			context.Response.OutputStream.Write(bytes, 0, bytes.Length);
			context.Response.Close();
		}

		// One response per invoice of the InvoicesDoc: its uid and new MARK, or why it was refused.
		static XElement SendInvoices(string body, XElement user)
		{
			XElement doc;
			try
			{
				doc = XElement.Parse(body);
				// Here only well-formed XML and the root element's name are checked; the myDATA
				// service also validates the document against its XSD schema and answers
				// XMLSyntaxError for a schema fault.
				if (doc.Name != Inv + "InvoicesDoc") throw new XmlException($"The root element is {doc.Name}, not InvoicesDoc of {Inv}.");
			}
			catch (XmlException ex)
			{
				return new XElement("ResponseDoc", Response(1, "XMLSyntaxError", new List<(string, string)> { ("101", ex.Message) }));
			}
			var answer = new XElement("ResponseDoc");
			int index = 0;
			foreach (var invoice in doc.Elements(Inv + "invoice"))
			{
				index++;
				var errors = Check(invoice, user);
				string uid = Uid(invoice);
				var same = store.Elements("doc").FirstOrDefault(d => (string)d.Attribute("uid") == uid && d.Attribute("cancellationMark") == null);
				if (same != null) errors.Add(("228", $"An invoice with the same uid {uid} was already transmitted (MARK {(string)same.Attribute("mark")})."));
				if (errors.Count > 0)
				{
					answer.Add(Response(index, "ValidationError", errors));
					continue;
				}
				string mark = NextMark();
				var kept = new XElement(invoice);
				kept.Elements().Where(e => e.Name == Inv + "uid" || e.Name == Inv + "mark" || e.Name == Inv + "cancelledByMark").Remove();
				store.Add(new XElement("doc", new XAttribute("mark", mark), new XAttribute("uid", uid),
					new XAttribute("issuer", Text(invoice, "issuer", "vatNumber")), new XAttribute("counterpart", Text(invoice, "counterpart", "vatNumber")),
					new XAttribute("user", (string)user.Attribute("id")), kept));
				Save();
				answer.Add(new XElement("response", new XElement("index", index), new XElement("invoiceUid", uid),
					new XElement("invoiceMark", mark), new XElement("statusCode", "Success")));
			}
			if (index == 0) answer.Add(Response(1, "ValidationError", new List<(string, string)> { ("102", "The InvoicesDoc holds no invoice.") }));
			return answer;
		}

		static XElement CancelInvoice(string mark, string vat)
		{
			var doc = store.Elements("doc").FirstOrDefault(d => (string)d.Attribute("mark") == mark);
			string error = doc == null ? $"No invoice with MARK {mark} was found."
				: (string)doc.Attribute("issuer") != vat ? $"The invoice with MARK {mark} was not issued by the user's VAT number {vat}."
				: doc.Attribute("cancellationMark") != null ? $"The invoice with MARK {mark} is already cancelled (cancellation MARK {(string)doc.Attribute("cancellationMark")})."
				: null;
			if (error != null) return new XElement("ResponseDoc", Response(1, "ValidationError", new List<(string, string)> { ("256", error) }));
			string cancellation = NextMark();
			doc.Add(new XAttribute("cancellationMark", cancellation), new XAttribute("cancellationDate", DateTime.Today.ToString("yyyy-MM-dd", Inv0)));
			Save();
			return new XElement("ResponseDoc", new XElement("response", new XElement("index", 1),
				new XElement("cancellationMark", cancellation), new XElement("statusCode", "Success")));
		}

		// The invoices after a MARK that the user's VAT number issued (transmitted) or received, a page at a time.
		static XElement Requested(HttpListenerRequest request, string vat, string side)
		{
			if (!long.TryParse(request.QueryString["mark"], out long after)) throw new ArgumentException("The parameter mark is missing or not a number.");
			if (long.TryParse(request.QueryString["nextRowKey"], out long next) && next > after) after = next;
			var mine = store.Elements("doc").Where(d => (string)d.Attribute(side) == vat).ToList();
			var docs = mine.Where(d => (long)d.Attribute("mark") > after).OrderBy(d => (long)d.Attribute("mark")).ToList();
			var answer = new XElement(Inv + "RequestedDoc", new XAttribute(XNamespace.Xmlns + "icls", Icls), new XAttribute(XNamespace.Xmlns + "ecls", Ecls));
			if (docs.Count > pageSize)
			{
				docs = docs.Take(pageSize).ToList();
				answer.Add(new XElement(Inv + "continuationToken", new XElement(Inv + "nextPartitionKey", vat),
					new XElement(Inv + "nextRowKey", (string)docs.Last().Attribute("mark"))));
			}
			if (docs.Count > 0)
				answer.Add(new XElement(Inv + "invoicesDoc", docs.Select(d => Invoice(d))));
			var cancelled = mine.Where(d => d.Attribute("cancellationMark") != null && (long)d.Attribute("cancellationMark") > after).ToList();
			if (cancelled.Count > 0)
				answer.Add(new XElement(Inv + "cancelledInvoicesDoc", cancelled.Select(d => new XElement(Inv + "cancelledInvoice",
					new XElement(Inv + "invoiceMark", (string)d.Attribute("mark")), new XElement(Inv + "cancellationMark", (string)d.Attribute("cancellationMark")),
					new XElement(Inv + "cancellationDate", (string)d.Attribute("cancellationDate"))))));
			return answer;
		}

		// A kept invoice as the service returns it: uid, MARK, the cancelling MARK, then what was sent (the header's
		// vatPaymentSuspension, false unless sent, as the service keeps it).
		static XElement Invoice(XElement doc)
		{
			var sent = doc.Element(Inv + "invoice");
			var invoice = new XElement(Inv + "invoice", new XElement(Inv + "uid", (string)doc.Attribute("uid")), new XElement(Inv + "mark", (string)doc.Attribute("mark")));
			if (doc.Attribute("cancellationMark") != null) invoice.Add(new XElement(Inv + "cancelledByMark", (string)doc.Attribute("cancellationMark")));
			foreach (var part in sent.Elements())
			{
				var copy = new XElement(part);
				if (copy.Name == Inv + "invoiceHeader" && copy.Element(Inv + "vatPaymentSuspension") == null)
				{
					var before = copy.Elements().FirstOrDefault(e => e.Name == Inv + "currency" || e.Name == Inv + "exchangeRate" || e.Name == Inv + "correlatedInvoices"
						|| e.Name == Inv + "selfPricing" || e.Name == Inv + "dispatchDate" || e.Name == Inv + "dispatchTime" || e.Name == Inv + "vehicleNumber" || e.Name == Inv + "movePurpose");
					var suspension = new XElement(Inv + "vatPaymentSuspension", "false");
					if (before != null) before.AddBeforeSelf(suspension); else copy.Add(suspension);
				}
				invoice.Add(copy);
			}
			return invoice;
		}

		// What makes the service refuse an invoice: its issuer is not the user's business, its header, counterpart, lines,
		// VAT, classifications, tax categories, payment methods or summary do not hold together.
		static List<(string, string)> Check(XElement invoice, XElement user)
		{
			var errors = new List<(string, string)>();
			string vat = (string)user.Attribute("vatNumber");
			string issuer = Text(invoice, "issuer", "vatNumber");
			if (issuer != vat) errors.Add(("102", $"The issuer's VAT number '{issuer}' does not belong to the user {(string)user.Attribute("id")}."));
			var header = invoice.Element(Inv + "invoiceHeader");
			string type = Text(invoice, "invoiceHeader", "invoiceType");
			if (header == null) errors.Add(("103", "The invoice has no invoiceHeader."));
			else
			{
				if (Text(invoice, "invoiceHeader", "series") == "") errors.Add(("104", "The header has no series."));
				if (Text(invoice, "invoiceHeader", "aa") == "") errors.Add(("105", "The header has no aa (number)."));
				if (!DateTime.TryParseExact(Text(invoice, "invoiceHeader", "issueDate"), "yyyy-MM-dd", Inv0, DateTimeStyles.None, out _))
					errors.Add(("106", $"The issue date '{Text(invoice, "invoiceHeader", "issueDate")}' is not a date."));
				if (!InvoiceTypes.Contains(type)) errors.Add(("107", $"'{type}' is not an invoice type."));
			}
			var counterpart = invoice.Element(Inv + "counterpart");
			string counterpartVat = Text(invoice, "counterpart", "vatNumber");
			if (type.StartsWith("11.") && counterpart != null) errors.Add(("108", $"A retail document ({type}) has no counterpart."));
			if ((type.StartsWith("1.") || type.StartsWith("2.") || type.StartsWith("5.")) && counterpartVat == "")
				errors.Add(("109", $"A document of type {type} needs the counterpart's VAT number."));
			if (counterpart != null && Text(invoice, "counterpart", "country") is string country && (country == "" || country == "GR")
				&& !(counterpartVat.Length == 9 && counterpartVat.All(char.IsDigit)))
				errors.Add(("110", $"The counterpart's VAT number '{counterpartVat}' is not a Greek VAT number (9 digits)."));

			var lines = invoice.Elements(Inv + "invoiceDetails").ToList();
			if (lines.Count == 0) errors.Add(("111", "The invoice has no invoiceDetails."));
			var sums = new Dictionary<string, decimal>();
			var classified = new Dictionary<string, decimal>();
			var numbers = new HashSet<string>();
			foreach (var line in lines)
			{
				string n = Text(line, "lineNumber");
				if (!numbers.Add(n) || !int.TryParse(n, out int number) || number < 1) errors.Add(("112", $"The line number '{n}' is missing or repeated."));
				decimal net = Amount(line, "netValue"), vatAmount = Amount(line, "vatAmount");
				if (!int.TryParse(Text(line, "vatCategory"), out int category) || !VatRates.ContainsKey(category))
					errors.Add(("113", $"Line {n}: '{Text(line, "vatCategory")}' is not a VAT category."));
				else if (Math.Abs(Math.Round(net * VatRates[category] / 100, 2, MidpointRounding.AwayFromZero) - vatAmount) > 0.01m)
					errors.Add(("114", $"Line {n}: the VAT {vatAmount.ToString(Inv0)} is not {VatRates[category].ToString(Inv0)}% of {net.ToString(Inv0)}."));
				if (category == 7 && Text(line, "vatExemptionCategory") == "")
					errors.Add(("115", $"Line {n}: VAT category 7 (0%) needs the exemption category."));
				foreach (var (name, last) in new[] { ("withheldPercentCategory", 18), ("stampDutyPercentCategory", 4), ("feesPercentCategory", 22), ("otherTaxesPercentCategory", 19) })
					if (line.Element(Inv + name) != null && !(int.TryParse(Text(line, name), out int c) && c >= 1 && c <= last))
						errors.Add(("116", $"Line {n}: '{Text(line, name)}' is not a {name} (1-{last})."));
				foreach (var total in new[] { "netValue", "vatAmount", "withheldAmount", "feesAmount", "stampDutyAmount", "otherTaxesAmount", "deductionsAmount" })
					sums[total] = sums.GetValueOrDefault(total) + Amount(line, total);
				var income = line.Elements(Inv + "incomeClassification").ToList();
				var expenses = line.Elements(Inv + "expensesClassification").ToList();
				if (income.Count + expenses.Count == 0) errors.Add(("117", $"Line {n} has no income or expense classification."));
				foreach (var c in income)
				{
					string cat = Text(c, Icls + "classificationCategory"), t = Text(c, Icls + "classificationType");
					if (!(cat.StartsWith("category1_") || cat == "category3") || (t != "" && !t.StartsWith("E3_")))
						errors.Add(("118", $"Line {n}: '{cat}' / '{t}' is not an income classification."));
					classified["i " + cat + " " + t] = classified.GetValueOrDefault("i " + cat + " " + t) + Amount(c, Icls + "amount");
				}
				foreach (var c in expenses)
				{
					string cat = Text(c, Ecls + "classificationCategory"), t = Text(c, Ecls + "classificationType");
					if ((cat == "" && t == "") || (cat != "" && !cat.StartsWith("category2_")) || (t != "" && !t.StartsWith("E3_") && !t.StartsWith("VAT_")))
						errors.Add(("118", $"Line {n}: '{cat}' / '{t}' is not an expense classification."));
					classified["e " + cat + " " + t] = classified.GetValueOrDefault("e " + cat + " " + t) + Amount(c, Ecls + "amount");
				}
			}
			foreach (var method in invoice.Elements(Inv + "paymentMethods").Elements(Inv + "paymentMethodDetails"))
				if (!(int.TryParse(Text(method, "type"), out int t) && t >= 1 && t <= 7))
					errors.Add(("119", $"'{Text(method, "type")}' is not a payment method."));

			var summary = invoice.Element(Inv + "invoiceSummary");
			if (summary == null) errors.Add(("120", "The invoice has no invoiceSummary."));
			else
			{
				foreach (var total in sums)
				{
					string name = "total" + char.ToUpperInvariant(total.Key[0]) + total.Key.Substring(1);
					if (Math.Abs(Amount(summary, name) - total.Value) > 0.01m)
						errors.Add(("121", $"The summary's {name} {Amount(summary, name).ToString(Inv0)} is not the lines' {total.Value.ToString(Inv0)}."));
				}
				decimal gross = Amount(summary, "totalNetValue") + Amount(summary, "totalVatAmount") - Amount(summary, "totalWithheldAmount")
					+ Amount(summary, "totalFeesAmount") + Amount(summary, "totalStampDutyAmount") + Amount(summary, "totalOtherTaxesAmount")
					- Amount(summary, "totalDeductionsAmount");
				if (Math.Abs(Amount(summary, "totalGrossValue") - gross) > 0.01m)
					errors.Add(("122", $"The summary's totalGrossValue {Amount(summary, "totalGrossValue").ToString(Inv0)} is not {gross.ToString(Inv0)}."));
				var summed = new Dictionary<string, decimal>();
				foreach (var c in summary.Elements(Inv + "incomeClassification"))
					summed["i " + Text(c, Icls + "classificationCategory") + " " + Text(c, Icls + "classificationType")] =
						summed.GetValueOrDefault("i " + Text(c, Icls + "classificationCategory") + " " + Text(c, Icls + "classificationType")) + Amount(c, Icls + "amount");
				foreach (var c in summary.Elements(Inv + "expensesClassification"))
					summed["e " + Text(c, Ecls + "classificationCategory") + " " + Text(c, Ecls + "classificationType")] =
						summed.GetValueOrDefault("e " + Text(c, Ecls + "classificationCategory") + " " + Text(c, Ecls + "classificationType")) + Amount(c, Ecls + "amount");
				foreach (var key in classified.Keys.Union(summed.Keys))
					if (Math.Abs(classified.GetValueOrDefault(key) - summed.GetValueOrDefault(key)) > 0.01m)
						errors.Add(("123", $"The summary's classification '{key.Substring(2)}' is {summed.GetValueOrDefault(key).ToString(Inv0)}, its lines' {classified.GetValueOrDefault(key).ToString(Inv0)}."));
			}
			return errors;
		}

		static XElement Response(int index, string status, List<(string code, string message)> errors) =>
			new XElement("response", new XElement("index", index), new XElement("statusCode", status),
				new XElement("errors", errors.Select(e => new XElement("error", new XElement("message", e.message), new XElement("code", e.code)))));

		// The invoice's identity: the issuer, date, branch, kind, series and number, hashed.
		static string Uid(XElement invoice)
		{
			string key = string.Join("-", Text(invoice, "issuer", "vatNumber"), Text(invoice, "invoiceHeader", "issueDate"), Text(invoice, "issuer", "branch"),
				Text(invoice, "invoiceHeader", "invoiceType"), Text(invoice, "invoiceHeader", "series"), Text(invoice, "invoiceHeader", "aa"));
			return Convert.ToHexString(SHA1.HashData(Encoding.UTF8.GetBytes(key)));
		}

		static string NextMark()
		{
			long mark = (long)store.Attribute("lastMark") + 1;
			store.SetAttributeValue("lastMark", mark);
			return mark.ToString(Inv0);
		}

		static void Save()
		{
			string temporary = storeFile + ".tmp";
			store.Save(temporary);
			File.Move(temporary, storeFile, true);
		}

		static string Text(XElement e, params XName[] path)
		{
			foreach (var name in path)
			{
				e = e?.Element(name.Namespace == XNamespace.None ? Inv + name.LocalName : name);
			}
			return e?.Value.Trim() ?? "";
		}

		static decimal Amount(XElement e, XName name) =>
			decimal.TryParse(Text(e, name), NumberStyles.Number, Inv0, out decimal d) ? d : 0m;
	}
}
