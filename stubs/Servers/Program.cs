// Stands in for the outside servers the program calls: HTTP on 127.0.0.1 (one port for the URLs the settings name, 80 and 443 for the fixed hosts that scripts/servers.sh maps here) and an SMTP sink.
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public class Request
    {
        public string Service;
        public string Method;
        public string Host;
        public string Path;
        public NameValueCollection Query;
        public string RawQuery;
        public NameValueCollection Headers;
        public string ContentType;
        public byte[] Body;
        public string Text => Encoding.UTF8.GetString(Body);

        public JToken Json() => Body.Length == 0 ? null : Program.ParseJson(Text);

        public string Bearer()
        {
            var value = Headers["Authorization"] ?? "";
            return value.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase) ? value.Substring(7).Trim() : null;
        }
    }

    public class Reply
    {
        public int Status = 200;
        public string ContentType = "application/json";
        public byte[] Body = new byte[0];

        public static Reply Json(int status, JToken json) => new Reply { Status = status, Body = Encoding.UTF8.GetBytes(json.ToString(Formatting.None)) };

        public static Reply Text(int status, string contentType, string text) => new Reply { Status = status, ContentType = contentType, Body = Encoding.UTF8.GetBytes(text) };

        public static Reply Empty(int status) => new Reply { Status = status, ContentType = null };
    }

    public static class Program
    {
        /// <summary>The fixed hosts the program names in code, the kind of server each stands for and its scheme.</summary>
        public static readonly (string Host, string Service, string Scheme)[] FixedHosts =
        {
            // PRODA and CCS: the defaults of CCSServiceConfiguration.UrlCatalog.
            ("proda.humanservices.gov.au", "proda", "https"), ("5.rsp.humanservices.gov.au", "proda", "https"),
            ("2.rsp.humanservices.gov.au", "ccs", "https"), ("gws.dss.gov.au", "ccms", "https"),
            // The old CCMS SOAP services, EziDebit and its older PaymentExchange, the CCCA upload.
            ("ccms.dss.gov.au", "soap", "https"), ("nst35-ccms.dss.gov.au", "soap", "https"),
            ("api.ezidebit.com.au", "soap", "https"), ("api.demo.ezidebit.com.au", "soap", "https"),
            ("test.paymentxchange.com.au", "soap", "https"), ("live.paymentxchange.com.au", "soap", "https"),
            ("ccca.example", "soap", "https"),
            // The vendor's admin API, kiosk server, online bookings, parent portal and SMS.
            ("admin.kiosk-sync.example", "vendor", "https"), ("admin-testing.kiosk-sync.example", "vendor", "https"),
            ("admin.example", "vendor", "https"), ("admin-testing.example", "vendor", "https"),
            ("admin.childcare.example", "vendor", "https"), ("admin-testing.childcare.example", "vendor", "https"),
            ("admin.kiosk-service.example", "vendor", "https"), ("admin-testing.kiosk-service.example", "vendor", "https"),
            ("admin.kiosk.example", "vendor", "https"), ("admin-testing.kiosk.example", "vendor", "https"),
            ("admin.kioskadmin.example", "vendor", "https"), ("admin-testing.kioskadmin.example", "vendor", "https"),
            ("admin.smsportal.example", "vendor", "https"), ("admin.sampleprovider.example", "vendor", "https"),
            ("api.example", "vendor", "https"), ("parentportal.example", "vendor", "https"),
            ("onlinebookings.example", "vendor", "https"), ("online-bookings-dev.example", "vendor", "https"),
            // Mail, SMS, payment gateways and state funding.
            ("api.sendgrid.com", "sendgrid", "https"), ("api.plivo.com", "plivo", "https"),
            ("identity.ezypay.com", "ezypay", "https"), ("identity-sandbox.ezypay.com", "ezypay", "https"),
            ("api-global.ezypay.com", "ezypay", "https"), ("api-sandbox.ezypay.com", "ezypay", "https"),
            ("vault.ezypay.com", "ezypay", "https"), ("vault-sandbox.ezypay.com", "ezypay", "https"),
            ("api.childcareeasypay.com.au", "easypay", "https"), ("apiuat.childcareeasypay.com.au", "easypay", "https"),
            ("funding-api.example", "qkfs", "http"),
            ("qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com", "qkfs", "https"),
            ("qgrants-test-apps.apimanagement.ap10.hana.ondemand.com", "qkfs", "https"),
        };

        /// <summary>The vendor's remote MySQL hosts: the local MariaDB holds their databases (scripts/servers.sh).</summary>
        public static readonly string[] DatabaseHosts = { "db1.example", "db1.smsportal.example", "db1.parentportal.example", "db1.portal-admin.example", "mysql.sampleprovider.example" };

        public static string DataDir = "/tmp/evnefen-stubs";
        public const int Port = 8790, SmtpPort = 2525;
        private static int _sequence;

        public static int Main(string[] args)
        {
            for (var i = 0; i < args.Length; i++)
            {
                switch (args[i])
                {
                    case "--hosts":
                        foreach (var h in FixedHosts) Console.WriteLine(h.Host + " " + h.Scheme);
                        foreach (var h in DatabaseHosts) Console.WriteLine(h + " db");
                        return 0;
                    case "--data": DataDir = args[++i]; break;
                }
            }

            Directory.CreateDirectory(Path.Combine(DataDir, "requests"));
            Store.Open(Path.Combine(DataDir, "store.json"));
            Vendor.Seed();
            new Thread(() => Smtp.Run(SmtpPort, Path.Combine(DataDir, "mail"))) { IsBackground = true }.Start();

            var main = new HttpListener();
            main.Prefixes.Add($"http://127.0.0.1:{Port}/");
            main.Start();
            StartLoop(main);

            // One listener per scheme, so a host that does not resolve here or a port that can't be had
            // leaves the main port working.
            foreach (var group in FixedHosts.GroupBy(h => h.Scheme))
            {
                var listener = new HttpListener();
                foreach (var h in group) listener.Prefixes.Add($"{h.Scheme}://{h.Host}:{(h.Scheme == "https" ? 443 : 80)}/");
                try
                {
                    listener.Start();
                    StartLoop(listener);
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine($"fixed {group.Key} hosts not served: {ex.Message}");
                }
            }

            Console.WriteLine($"stand-ins on http://127.0.0.1:{Port}/, SMTP on 127.0.0.1:{SmtpPort}, data in {DataDir}");
            Thread.Sleep(Timeout.Infinite);
            return 0;
        }

        private static void StartLoop(HttpListener listener)
        {
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    var context = listener.GetContext();
                    ThreadPool.QueueUserWorkItem(_ => Serve(context));
                }
            }) { IsBackground = true }.Start();
        }

        private static void Serve(HttpListenerContext context)
        {
            Request request = null;
            Reply reply;
            try
            {
                request = Read(context);
                // One request at a time: the kept data is plain lists.
                lock (Store.Gate)
                {
                    reply = Dispatch(request);
                    Store.Save();
                }
            }
            catch (Exception ex)
            {
                reply = Reply.Json(500, new JObject { { "error", new JObject { { "code", "500" }, { "message", ex.Message } } } });
            }

            if (request != null) Record(request, reply);
            try
            {
                context.Response.StatusCode = reply.Status;
                if (reply.ContentType != null) context.Response.ContentType = reply.ContentType;
                context.Response.ContentLength64 = reply.Body.Length;
                context.Response.OutputStream.Write(reply.Body, 0, reply.Body.Length);
                context.Response.Close();
            }
            catch (Exception)
            {
                // The caller went away.
            }
        }

        private static Request Read(HttpListenerContext context)
        {
            var http = context.Request;
            var body = new MemoryStream();
            http.InputStream.CopyTo(body);
            var host = http.Url.Host.ToLowerInvariant();
            var request = new Request
            {
                Method = http.HttpMethod,
                Host = host,
                // The path as sent: a %23 in it is a character of the path, not the start of a fragment.
                Path = Uri.UnescapeDataString(http.RawUrl.Split('?')[0]),
                Query = http.QueryString,
                RawQuery = http.Url.Query,
                Headers = http.Headers,
                ContentType = http.ContentType ?? "",
                Body = body.ToArray()
            };
            request.Service = FixedHosts.Where(h => h.Host == host).Select(h => h.Service).FirstOrDefault() ?? ServiceFromPath(request);
            return request;
        }

        /// <summary>On the main port the path tells which server is meant.</summary>
        private static string ServiceFromPath(Request request)
        {
            var path = request.Path;
            if (path.StartsWith("/rest/ccs/")) return "ccs";
            if (path.StartsWith("/mga/sps/") || path.StartsWith("/piaweb/")) return "proda";
            if (path.StartsWith("/childcare/ccms/")) return "ccms";
            if (path.StartsWith("/v3/mail/")) return "sendgrid";
            if (path.StartsWith("/v1/Account/")) return "plivo";
            if (path.StartsWith("/v2/billing/")) return "ezypay";
            if (request.Headers["SOAPAction"] != null || request.ContentType.Contains("xml")) return "soap";
            return "vendor";
        }

        private static Reply Dispatch(Request request)
        {
            if (request.Path.StartsWith("/stub/")) return TestCall(request);
            switch (request.Service)
            {
                case "ccs": return Ccs.Rest(request);
                case "proda": return Ccs.Proda(request);
                case "ccms": return Ccs.CcmsRest(request);
                case "soap": return Soap.Handle(request);
                case "vendor": return Vendor.Handle(request);
                case "sendgrid": return Messaging.SendGrid(request);
                case "plivo": return Messaging.Plivo(request);
                default: return Billing.Handle(request);
            }
        }

        /// <summary>
        /// The calls only a test makes (nothing in the program does), setting what the vendor or a gateway decides:
        /// POST /stub/vendor/centre/{centreId} (KMKioskKey, OnlineBookingsEnabled), POST /stub/ezidebit/payment/{reference}
        /// ({"status": "S"} settled or "F" failed) and POST /stub/ezypay/invoice/{id} ({"status": "paid"} or "past_due").
        /// </summary>
        private static Reply TestCall(Request request)
        {
            var m = System.Text.RegularExpressions.Regex.Match(request.Path, "^/stub/(?<what>vendor/centre|ezidebit/payment|ezypay/invoice)/(?<id>[^/]+)$");
            if (!m.Success || request.Method != "POST" || !(request.Json() is JObject sent)) return Reply.Json(404, new JObject { { "message", "Unknown test call." } });
            return m.Groups["what"].Value == "vendor/centre" ? Vendor.SetCentre(m.Groups["id"].Value, sent)
                : m.Groups["what"].Value == "ezypay/invoice" ? Billing.SetInvoice(m.Groups["id"].Value, sent) : Soap.SetPayment(m.Groups["id"].Value, sent);
        }

        private static void Record(Request request, Reply reply)
        {
            var n = Interlocked.Increment(ref _sequence);
            var text = new StringBuilder()
                .AppendLine($"{request.Method} {request.Host}{request.Path}{request.RawQuery}")
                .AppendLine(string.Join("\n", request.Headers.AllKeys.Select(k => k + ": " + request.Headers[k])))
                .AppendLine().AppendLine(request.Text)
                .AppendLine($"--- {reply.Status} {reply.ContentType}")
                .AppendLine(Encoding.UTF8.GetString(reply.Body));
            var file = $"{DateTime.Now:yyyyMMdd-HHmmss}-{n:D5}-{request.Service}-{request.Method}.txt";
            File.WriteAllText(Path.Combine(DataDir, "requests", file), text.ToString());
        }

        /// <summary>Parses JSON keeping strings as sent (no date conversion).</summary>
        public static JToken ParseJson(string text)
        {
            using (var reader = new JsonTextReader(new StringReader(text)) { DateParseHandling = DateParseHandling.None, FloatParseHandling = FloatParseHandling.Decimal })
            {
                return JToken.ReadFrom(reader);
            }
        }

        /// <summary>The token issued by a sign-in stand-in, kept so that later calls can be checked against it.</summary>
        public static string IssueToken(string realm, string subject)
        {
            var token = Guid.NewGuid().ToString("N") + Guid.NewGuid().ToString("N");
            Store.Add("tokens:" + realm, new JObject { { "token", token }, { "subject", subject }, { "issued", DateTime.UtcNow.ToString("o") } });
            return token;
        }

        public static bool HasToken(string realm, Request request)
        {
            var token = request.Bearer();
            return token != null && Store.Items("tokens:" + realm).Any(t => (string)t["token"] == token);
        }

        public static string Stamp() => DateTimeOffset.Now.ToString("yyyy-MM-ddTHH:mm:ss.fffzzz");
    }
}
