// Stands in for the SOAP services the program calls: EziDebit (customers and payments, answered from what it keeps; a payment waits until a test settles or fails it) and the old CCMS, PaymentExchange, CCCA upload and vendor query services (each call kept, answered with an empty result).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public static class Soap
    {
        private static readonly XNamespace Ezi = "https://px.ezidebit.com.au/";
        private static readonly XNamespace EziContracts = "http://schemas.datacontract.org/2004/07/Ezidebit.PaymentExchange.V3_3.DataContracts";
        private static readonly XNamespace Soap11 = "http://schemas.xmlsoap.org/soap/envelope/";

        public static Reply Handle(Request request)
        {
            XElement call;
            XNamespace envelope;
            try
            {
                var doc = XDocument.Parse(request.Text);
                envelope = doc.Root.Name.Namespace;
                call = doc.Root.Elements().First(e => e.Name.LocalName == "Body").Elements().First();
            }
            catch (Exception)
            {
                return Fault(Soap11, "The request is not a SOAP envelope.");
            }

            var op = call.Name.LocalName;
            var args = call.Elements().GroupBy(e => e.Name.LocalName).ToDictionary(g => g.Key, g => g.First());
            Store.Add("soap:" + request.Host + request.Path, new JObject
            {
                { "operation", op }, { "namespace", call.Name.NamespaceName }, { "receivedOn", Program.Stamp() },
                { "arguments", new JObject(args.Select(a => new JProperty(a.Key, a.Value.HasElements ? a.Value.ToString() : a.Value.Value))) }
            });

            XElement result = null;
            if (call.Name.Namespace == Ezi)
            {
                string Arg(string name) => args.TryGetValue(name, out var e) ? e.Value : null;
                try
                {
                    result = EziDebit(op, Arg);
                }
                catch (InvalidOperationException ex)
                {
                    result = EziResponse(op, null, 1, ex.Message);
                }
            }

            // The answer is <opResponse> (<op_Output> to a bare <op_Input>) in the call's namespace; a call this
            // stand-in only keeps gets no result in it.
            var answer = op.EndsWith("_Input") ? op.Substring(0, op.Length - 6) + "_Output" : op + "Response";
            var response = new XElement(call.Name.Namespace + answer, result);
            return Reply.Text(200, envelope == Soap11 ? "text/xml; charset=utf-8" : "application/soap+xml; charset=utf-8",
                new XDocument(new XElement(envelope + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", envelope), new XElement(envelope + "Body", response))).ToString(SaveOptions.DisableFormatting));
        }

        private static Reply Fault(XNamespace envelope, string message) =>
            Reply.Text(500, "text/xml; charset=utf-8", new XElement(envelope + "Envelope", new XElement(envelope + "Body",
                new XElement(envelope + "Fault", new XElement("faultcode", "soap:Client"), new XElement("faultstring", message)))).ToString());

        private static XElement EziResponse(string op, XElement data, int error, string message) =>
            new XElement(Ezi + (op + "Result"), data, new XElement(Ezi + "Error", error), message == null ? null : new XElement(Ezi + "ErrorMessage", message));

        private static XElement Fields(XName name, JObject item, params string[] fields) =>
            new XElement(name, fields.Where(f => item[f] != null && item[f].Type != JTokenType.Null).Select(f => new XElement(Ezi + f, (string)item[f])));

        private static readonly string[] CustomerFields =
        {
            "AddressLine1", "AddressLine2", "AddressPostCode", "AddressState", "AddressSuburb", "ContractStartDate", "CustomerFirstName", "CustomerName",
            "Email", "EzidebitCustomerID", "MobilePhone", "PaymentMethod", "SmsExpiredCard", "SmsFailedNotification", "SmsPaymentReminder",
            "YourGeneralReference", "YourSystemReference"
        };

        private static readonly string[] PaymentFields =
        {
            "CustomerName", "DebitDate", "EzidebitCustomerID", "PaymentAmount", "PaymentID", "PaymentMethod", "PaymentReference", "PaymentStatus",
            "ScheduledAmount", "SettlementDate", "YourGeneralReference", "YourSystemReference"
        };

        /// <summary>
        /// A payment waits (W) until a test's own call settles it (S, on its debit date) or fails it (F): billing answers unpaid.
        /// </summary>
        public static Reply SetPayment(string reference, JObject sent)
        {
            var payment = Store.Items("ezidebit:payments").FirstOrDefault(p => (string)p["PaymentReference"] == reference);
            var status = (string)sent["status"];
            if (payment == null || (status != "S" && status != "F")) return Reply.Json(404, new JObject { { "message", "No payment with that reference, or a status other than S or F." } });
            payment["PaymentStatus"] = status;
            payment["SettlementDate"] = status == "S" ? payment["DebitDate"] : JValue.CreateNull();
            Store.Changed();
            return Reply.Json(200, payment);
        }

        /// <summary>EziDebit's customer and payment calls, kept per digital key.</summary>
        private static XElement EziDebit(string op, Func<string, string> arg)
        {
            var key = arg("DigitalKey");
            if (string.IsNullOrEmpty(key)) throw new InvalidOperationException("Invalid DigitalKey.");
            var customers = Store.Items("ezidebit:customers").Where(c => (string)c["DigitalKey"] == key).ToList();
            var payments = Store.Items("ezidebit:payments").Where(p => (string)p["DigitalKey"] == key).ToList();

            JObject Customer()
            {
                var id = arg("EziDebitCustomerID");
                var reference = arg("YourSystemReference");
                var found = !string.IsNullOrEmpty(id) ? customers.FirstOrDefault(c => (string)c["EzidebitCustomerID"] == id)
                    : !string.IsNullOrEmpty(reference) ? customers.FirstOrDefault(c => (string)c["YourSystemReference"] == reference) : null;
                return found ?? throw new InvalidOperationException("Customer not found.");
            }

            void Take(JObject customer, string field, string argument)
            {
                var value = arg(argument);
                if (value != null) customer[field] = value;
            }

            void TakeDetails(JObject customer)
            {
                Take(customer, "YourGeneralReference", "YourGeneralReference");
                Take(customer, "CustomerName", "LastName");
                Take(customer, "CustomerFirstName", "FirstName");
                foreach (var f in new[] { "AddressLine1", "AddressLine2", "AddressSuburb", "AddressState", "AddressPostCode", "ContractStartDate", "SmsPaymentReminder", "SmsFailedNotification", "SmsExpiredCard" })
                    Take(customer, f, f);
                Take(customer, "Email", "EmailAddress");
                Take(customer, "MobilePhone", "MobilePhoneNumber");
                Store.Changed();
            }

            switch (op)
            {
                case "IsSystemLocked":
                    return EziResponse(op, null, 0, null);
                case "AddCustomer":
                    var reference = arg("YourSystemReference");
                    if (string.IsNullOrEmpty(reference)) throw new InvalidOperationException("YourSystemReference is required.");
                    if (customers.Any(c => (string)c["YourSystemReference"] == reference)) throw new InvalidOperationException("YourSystemReference is already in use.");
                    var added = Store.Add("ezidebit:customers", new JObject
                    {
                        { "DigitalKey", key }, { "EzidebitCustomerID", Store.Next("ezidebit:customers", 100001).ToString() }, { "YourSystemReference", reference }
                    });
                    TakeDetails(added);
                    return EziResponse(op, new XElement(Ezi + "Data", new XElement(EziContracts + "CustomerRef", (string)added["EzidebitCustomerID"])), 0, null);
                case "EditCustomerDetails":
                    var customer = Customer();
                    TakeDetails(customer);
                    if (!string.IsNullOrEmpty(arg("NewYourSystemReference"))) customer["YourSystemReference"] = arg("NewYourSystemReference");
                    return EziResponse(op, new XElement(Ezi + "Data", "S"), 0, null);
                case "GetCustomerDetails":
                    return EziResponse(op, Fields(Ezi + "Data", Customer(), CustomerFields), 0, null);
                case "EditCustomerBankAccount":
                case "EditCustomerCreditCard":
                    // Only the kind of account is kept, never its numbers.
                    Customer()["PaymentMethod"] = op == "EditCustomerBankAccount" ? "DR" : "CR";
                    Store.Changed();
                    return EziResponse(op, new XElement(Ezi + "Data", "S"), 0, null);
                case "AddPayment":
                    var payer = Customer();
                    if (!long.TryParse(arg("PaymentAmountInCents"), out var cents) || cents <= 0) throw new InvalidOperationException("PaymentAmountInCents must be above zero.");
                    var amount = (cents / 100m).ToString(CultureInfo.InvariantCulture);
                    Store.Add("ezidebit:payments", new JObject
                    {
                        { "DigitalKey", key }, { "PaymentID", Store.Next("ezidebit:payments", 700001).ToString() }, { "EzidebitCustomerID", payer["EzidebitCustomerID"] },
                        { "YourSystemReference", payer["YourSystemReference"] }, { "YourGeneralReference", payer["YourGeneralReference"] }, { "CustomerName", payer["CustomerName"] },
                        { "PaymentMethod", payer["PaymentMethod"] }, { "DebitDate", arg("DebitDate") }, { "ScheduledAmount", amount }, { "PaymentAmount", amount },
                        { "PaymentReference", arg("PaymentReference") }, { "PaymentStatus", "W" }
                    });
                    return EziResponse(op, new XElement(Ezi + "Data", "S"), 0, null);
                case "DeletePayment":
                    var gone = payments.FirstOrDefault(p => (string)p["PaymentReference"] == arg("PaymentReference")) ?? throw new InvalidOperationException("Payment not found.");
                    Store.Remove("ezidebit:payments", gone);
                    return EziResponse(op, new XElement(Ezi + "Data", "S"), 0, null);
                case "GetPayments":
                    var criteria = new List<(string, string, string)>();
                    foreach (var (field, op2, argument) in new[]
                             {
                                 ("PaymentReference", "eq", "PaymentReference"), ("EzidebitCustomerID", "eq", "EziDebitCustomerID"),
                                 ("YourSystemReference", "eq", "YourSystemReference"), ("DebitDate", "ge", "DateFrom"), ("DebitDate", "le", "DateTo")
                             })
                        if (!string.IsNullOrEmpty(arg(argument))) criteria.Add((field, op2, arg(argument)));
                    return EziResponse(op, new XElement(Ezi + "Data", payments.Where(p => Store.Matches(p, criteria)).Select(p => Fields(Ezi + "Payment", p, PaymentFields))), 0, null);
                case "GetPaymentDetail":
                    var payment = payments.FirstOrDefault(p => (string)p["PaymentReference"] == arg("PaymentReference")) ?? throw new InvalidOperationException("Payment not found.");
                    return EziResponse(op, Fields(Ezi + "Data", payment, "DebitDate", "PaymentAmount", "PaymentID", "PaymentMethod", "PaymentReference", "PaymentStatus",
                        "ScheduledAmount", "SettlementDate", "YourGeneralReference", "YourSystemReference"), 0, null);
                case "ProcessRefund":
                    var refunded = payments.FirstOrDefault(p => (string)p["PaymentID"] == arg("PaymentID")) ?? throw new InvalidOperationException("Payment not found.");
                    var refund = new JObject { { "RefundPaymentID", Store.Next("ezidebit:refunds", 900001) }, { "BankReceiptID", arg("BankReceiptID") }, { "RefundAmountInCents", arg("RefundAmountInCents") } };
                    refunded["Refunds"] = new JArray((refunded["Refunds"] as JArray ?? new JArray()).Concat(new[] { refund }));
                    Store.Changed();
                    return EziResponse(op, new XElement(Ezi + "Data", new XElement(Ezi + "RefundPaymentID", (long)refund["RefundPaymentID"])), 0, null);
            }

            return null;
        }
    }
}
