// Stands in for the vendor's servers: the admin API (AdminApiClient: centres, kiosk server, bookings, staff, SMS), online bookings (KmApi) and the parent portal upload.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text.RegularExpressions;
using Newtonsoft.Json.Linq;

namespace Servers
{
    public static class Vendor
    {
        private static Reply Envelope(bool ok, JToken data, string error = null) =>
            Reply.Json(ok ? 200 : 400, new JObject
            {
                { "wasSuccessful", ok }, { "hasError", !ok }, { "errorMessage", error },
                { "data", ok ? data : new JObject { { "errorMessage", error } } }
            });

        private static Reply Message(int status, string message) => Reply.Json(status, new JObject { { "message", message } });

        public static Reply Handle(Request request)
        {
            var path = Regex.Replace(request.Path, "/{2,}", "/").TrimEnd('/');
            var sent = request.Json();
            Match m;

            if (path == "/api/v2/auth/token" && request.Method == "POST")
            {
                // A token for the program's own app key, and for a kiosk key only once one has been issued to a centre
                // (a test's own call): the kiosk is a paid add-on, and a licence server that issued no key refuses any.
                var key = (string)(sent as JObject)?["apikey"];
                if (string.IsNullOrWhiteSpace(key)) return Message(401, "An API key is required.");
                if (!AppKeys.Contains(key) && !Store.Items("vendor:centres").Any(c => (string)c["KMKioskKey"] == key)) return Message(401, "The API key is not valid.");
                return Reply.Json(200, new JObject { { "accessToken", Program.IssueToken("vendor", key) } });
            }

            if (path.StartsWith("/api/app/centre/")) return OnlineBookings(request, path.Substring("/api/app/centre/".Length).ToLowerInvariant(), sent as JObject);
            if (path == "/webapi/admin/fileupload") return PortalUpload(request);
            if (path == "/api/KMMobile/GetBookingsByDateRange")
            {
                if (string.IsNullOrEmpty(request.Query["token"])) return Message(401, "A token is required.");
                return Reply.Json(200, new JArray(Bookings().Where(b => Store.Matches(b, new[]
                {
                    ("centreId", "eq", request.Query["centreId"]), ("date", "ge", request.Query["from"]), ("date", "le", request.Query["to"])
                }))));
            }

            // The third-party integration upload is authorised by the centre's key header, not a token.
            if (path == "/api/integrations/data/upload" && !string.IsNullOrWhiteSpace(request.Headers["x-api-key"])) return Upload(request, path, sent);
            if (!Program.HasToken("vendor", request)) return Message(401, "No valid access token.");
            var centreId = request.Headers["centre-id"] ?? request.Query["centreid"];

            if (path == "/api/centre/update" && request.Method == "POST" && sent is JObject centre)
            {
                var kept = Store.Find("vendor:centres", new[] { ("Id", "eq", (string)centre["Id"]) });
                if (kept == null) Store.Add("vendor:centres", (JObject)centre.DeepClone());
                else Store.Merge(kept, centre);
                return Envelope(true, centre);
            }

            if ((m = Regex.Match(path, "^/api/km-desktop/centre/(?<id>[^/]+)$")).Success && request.Method == "GET")
            {
                var kept = Store.Find("vendor:centres", new[] { ("Id", "eq", m.Groups["id"].Value) });
                if (kept == null) return Message(404, "Centre not found.");
                // Only what the centre was sent: no support or kiosk expiry date is kept, so none is answered; the kiosk
                // type is the one in the centre's own details (its CentreBundle). The kiosk key and online bookings are
                // the vendor's paid add-ons: none issued and off, unless a test's own call set them (/stub/vendor/centre).
                // The hourly rate caps are the published ones and those the vendor's admin has posted to /api/ccs-hourly-rate-caps.
                var bundle = Program.ParseJson((string)kept["CentreBundle"] ?? "{}") as JObject ?? new JObject();
                return Reply.Json(200, new JObject
                {
                    { "Centre", new JObject
                    {
                        { "KMKioskKey", kept["KMKioskKey"] }, { "KioskType", bundle["KioskType"] },
                        { "KMVersion", kept["VersionNo"] }, { "PaymentGatewayCustomerId", kept["PaymentGatewayCustomerId"] },
                        { "PaymentGatewayReference", kept["PaymentGatewayReference"] }, { "OnlineBookingsEnabled", (bool?)kept["OnlineBookingsEnabled"] ?? false }
                    } },
                    { "CCSHourlyRateCap", new JArray(Store.Items("vendor:/api/ccs-hourly-rate-caps")) }
                });
            }

            if ((m = Regex.Match(path, "^/api/centre/update-payment-details/(?<id>[^/]+)$")).Success && sent is JObject payment)
            {
                var kept = Store.Find("vendor:centres", new[] { ("Id", "eq", m.Groups["id"].Value) });
                if (kept == null) return Envelope(false, null, "Centre not found.");
                kept["PaymentGatewayCustomerId"] = payment["CustomerId"];
                kept["PaymentGatewayReference"] = payment["Reference"];
                Store.Changed();
                return Envelope(true, kept);
            }

            if (path == "/api/notifications/news")
            {
                long.TryParse(request.Query["lastnotification"], out var last);
                return Reply.Json(200, new JArray(Store.Items("vendor:news").Where(n => (string)n["CentreId"] == centreId && (long?)n["Timestamp"] > last)));
            }

            if (path.StartsWith("/api/deviceinfo/"))
            {
                var settings = Store.Find("vendor:kiosk-settings", new[] { ("centreId", "eq", centreId) }) ??
                               (request.Method == "POST" ? Store.Add("vendor:kiosk-settings", new JObject { { "centreId", centreId } }) : new JObject());
                switch (path.Substring("/api/deviceinfo/".Length))
                {
                    case "centre-kiosk-settings": return Reply.Json(200, settings);
                    case "connected-devices": return Reply.Json(200, new JArray(Store.Items("vendor:kiosk-devices").Where(d => (string)d["centreId"] == centreId)));
                    case "update-kiosk-settings":
                        settings["settingsPinNumber"] = sent?["newPinNumber"];
                        settings["allowSkipPendingSignature"] = sent?["allowSkipPendingSignature"];
                        settings["notification"] = sent?["notification"];
                        Store.Changed();
                        return Message(200, "The kiosk settings were saved.");
                    case "update-kiosk-password":
                        settings["userName"] = sent?["userName"];
                        settings["password"] = sent?["newPassword"];
                        Store.Changed();
                        return Message(200, "The kiosk password was changed.");
                }
            }

            if (path == "/api/server-sync/bookings/upload" || path == "/api/v2/server-sync/bookings/upload" || path == "/api/integrations/data/upload")
                return Upload(request, path, sent);

            if ((m = Regex.Match(path, "^/api/server-sync/bookings/week-without-signatures/(?<week>[^/]+)$")).Success)
            {
                // As the kiosk server answers: every booking with its sign-in, sign-out and archive fields, and the
                // number of the last change made to the bookings.
                var week = Bookings().Where(b => Store.Matches(b, new[] { ("yearWeek", "eq", m.Groups["week"].Value) })).Select(b =>
                {
                    var reply = (JObject)b.DeepClone();
                    foreach (var field in new[] { "signInDateTime", "signOutDateTime", "attendanceStatus" }) if (reply[field] == null) reply[field] = null;
                    if (reply["isArchived"] == null) reply["isArchived"] = false;
                    return reply;
                });
                return Reply.Json(200, new JObject { { "bookings", new JArray(week) }, { "lastChangesId", Store.Current("vendor:booking-changes") } });
            }

            if ((m = Regex.Match(path, "^/api/v2/server-sync/bookings/signatures/week/(?<week>[^/]+)$")).Success)
                return Reply.Json(200, new JArray(Store.Items("vendor:signatures").Where(s => (string)s["yearWeek"] == m.Groups["week"].Value)));

            if ((m = Regex.Match(path, "^/api/bookings/(?<id>[^/]+)/signatures/")).Success)
                return Message(404, "No signature is kept for this booking.");

            if ((m = Regex.Match(path, "^/api/v2/server-sync/bookings/(?<id>[^/]+)/update$")).Success)
            {
                var booking = Booking(m.Groups["id"].Value);
                if (booking == null) return Message(404, "Booking not found.");
                if (sent is JObject changes) Store.Merge(booking, changes);
                Store.Next("vendor:booking-changes", 1);
                return Reply.Json(200, booking);
            }

            if ((m = Regex.Match(path, "^/api/server-sync/bookings/remove-(?<what>sign-in|sign-out|absence-signature)$")).Success)
            {
                var booking = Booking((string)sent?["bookingId"]);
                if (booking == null) return Message(404, "Booking not found.");
                var prefix = m.Groups["what"].Value == "sign-in" ? "signIn" : m.Groups["what"].Value == "sign-out" ? "signOut" : "absen";
                foreach (var p in booking.Properties().Where(p => p.Name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase)).ToList()) p.Remove();
                Store.Changed();
                return Reply.Json(200, new JObject { { "hasError", false }, { "errorMessage", null } });
            }

            if ((m = Regex.Match(path, "^/api/reports/kiosk/weekly-bookings/(?<week>[^/]+)/send$")).Success && request.Method == "POST")
                return WeeklyBookingsReport(centreId, m.Groups["week"].Value);

            if (path == "/api/sms/send" && sent is JObject sms)
            {
                var destinations = (sms["Destinations"] as JArray ?? new JArray()).Select(d => (string)d).Where(d => !string.IsNullOrWhiteSpace(d)).ToList();
                if (destinations.Count == 0 || string.IsNullOrWhiteSpace((string)sms["Message"])) return Message(400, "Destinations and a message are required.");
                foreach (var to in destinations)
                    Store.Add("vendor:sms", new JObject { { "to", to }, { "text", sms["Message"] }, { "sentBy", SignedInAs(request) }, { "sentOn", Program.Stamp() } });
                return Reply.Json(200, new JObject { { "sent", destinations.Count } });
            }

            if ((m = Regex.Match(path, "^/api/centre-employee-timesheet/register/(?<id>[^/]+)$")).Success && sent is JObject sheet)
            {
                var kept = Store.Find("vendor:/api/centre-employee-timesheet", new[] { ("id", "eq", m.Groups["id"].Value) }) ??
                           Store.Add("vendor:/api/centre-employee-timesheet", new JObject { { "id", m.Groups["id"].Value } });
                Store.Merge(kept, sheet);
                return Envelope(true, kept);
            }

            return Generic(request, path, sent);
        }

        /// <summary>The app key the vendor issued to the program (APP_TOKEN_KEY in AdminApiClient.vb and KmApi/OnlineBookingsManager.vb).</summary>
        private static readonly string[] AppKeys = { "YOUR_APP_TOKEN_KEY" };

        /// <summary>The published CCS hourly rate caps (centre-based day care, per hour) the vendor's admin server holds from the start.</summary>
        public static void Seed()
        {
            const string caps = "vendor:/api/ccs-hourly-rate-caps";
            foreach (var (year, nonSchoolAge, schoolAge) in new[] { ("2023-2024", 13.73m, 12.02m), ("2024-2025", 14.29m, 12.51m), ("2025-2026", 14.63m, 12.81m) })
                if (!Store.Items(caps).Any(c => (string)c["FinancialYear"] == year))
                    Store.Add(caps, new JObject { { "FinancialYear", year }, { "NonSchoolAgeCap", nonSchoolAge }, { "SchoolAgeCap", schoolAge } });
            Store.Save();
        }

        /// <summary>A test's own call: the vendor issues the centre a kiosk key or turns its online bookings on (or off).</summary>
        public static Reply SetCentre(string id, JObject sent)
        {
            var kept = Store.Find("vendor:centres", new[] { ("Id", "eq", id) }) ?? Store.Add("vendor:centres", new JObject { { "Id", id } });
            Store.Merge(kept, sent);
            return Reply.Json(200, kept);
        }

        /// <summary>
        /// The kiosk's weekly bookings report: the week's bookings kept for the centre, mailed (to the SMTP sink) to the e-mail(s) of
        /// its kiosk settings, else to the centre's own address.
        /// </summary>
        private static Reply WeeklyBookingsReport(string centreId, string week)
        {
            var email = $"{Store.Find("vendor:kiosk-settings", new[] { ("centreId", "eq", centreId) })?["notification"]?["email"]}".Replace(';', ',');
            if (string.IsNullOrWhiteSpace(email)) email = (string)Store.Find("vendor:centres", new[] { ("Id", "eq", centreId) })?["Email"];
            if (string.IsNullOrWhiteSpace(email)) return Message(400, "The centre has no e-mail address.");
            var rows = Bookings().Where(b => (string)b["centreId"] == centreId && (string)b["yearWeek"] == week).OrderBy(b => (string)b["date"])
                .Select(b => string.Join(", ", new[] { "date", "studentFirstname", "studentSurname", "className", "sessionName", "signInDateTime", "signOutDateTime", "isAbsent" }.Select(f => $"{b[f]}")));
            var body = "date, first name, surname, class, session, signed in, signed out, absent\r\n" + string.Join("\r\n", rows);
            using (var smtp = new System.Net.Mail.SmtpClient("127.0.0.1", Program.SmtpPort))
                smtp.Send("kiosk-reports@admin.kiosk-sync.example", email, $"Weekly bookings {week}", body);
            return Message(200, "The report was sent.");
        }

        /// <summary>Any other call keeps what it is sent under its path, and a GET lists what the path keeps.</summary>
        private static Reply Generic(Request request, string path, JToken sent)
        {
            var set = "vendor:" + path;
            var criteria = Store.Equal(request.Query.AllKeys.Where(k => k != null).Select(k => new KeyValuePair<string, string>(k, request.Query[k]))).ToList();
            if (request.Method == "GET")
            {
                return Reply.Json(200, new JArray(Store.Items(set).Where(i => Store.Matches(i, criteria))));
            }

            var list = sent is JArray array ? array.OfType<JObject>().ToList() : new List<JObject> { sent as JObject ?? new JObject() };
            foreach (var item in list)
            {
                var kept = (JObject)item.DeepClone();
                foreach (var c in criteria) kept[c.Item1] = c.Item3;
                kept["receivedOn"] = Program.Stamp();
                Store.Add(set, kept);
            }

            return Envelope(true, sent);
        }

        private static string SignedInAs(Request request) =>
            (string)Store.Items("tokens:vendor").FirstOrDefault(t => (string)t["token"] == request.Bearer())?["subject"];

        private static List<JObject> Bookings() => Store.Items("vendor:bookings");

        private static JObject Booking(string id) =>
            string.IsNullOrEmpty(id) ? null : Bookings().FirstOrDefault(b => string.Equals((string)Store.Field(b, "id"), id, StringComparison.OrdinalIgnoreCase));

        /// <summary>Bookings sent by the program: the upload's hash must be the MD5 of what arrived.</summary>
        private static Reply Upload(Request request, string path, JToken sent)
        {
            var hash = request.Query["uploadHash"];
            if (hash != null)
            {
                string actual;
                using (var md5 = MD5.Create()) actual = string.Concat(md5.ComputeHash(request.Body).Select(b => b.ToString("X2")));
                if (!string.Equals(actual, hash, StringComparison.OrdinalIgnoreCase)) return Message(400, "The upload hash does not match the data.");
            }

            if (path == "/api/integrations/data/upload") return Generic(request, path, sent);
            var rows = sent is JArray array ? array : (sent as JObject)?["bookings"] as JArray ?? new JArray();
            var count = 0;
            foreach (var row in rows.OfType<JObject>())
            {
                var booking = (JObject)row.DeepClone();
                if (sent is JObject envelope)
                {
                    foreach (var p in envelope.Properties().Where(p => p.Value.Type != JTokenType.Array && booking[p.Name] == null)) booking[p.Name] = p.Value.DeepClone();
                    // The names the kiosk shows with a booking, from the students, classes and sessions sent with it.
                    JObject Sent(string list, string idField) => (envelope[list] as JArray)?.OfType<JObject>().FirstOrDefault(i => (string)i["id"] == (string)booking[idField]);
                    if (Sent("students", "studentId") is JObject student) { booking["studentFirstname"] = student["firstName"]; booking["studentSurname"] = student["lastName"]; }
                    if (Sent("classes", "classId") is JObject group) booking["className"] = group["name"];
                    if (Sent("sessions", "sessionId") is JObject session) booking["sessionName"] = session["name"];
                }
                var kept = Booking((string)Store.Field(booking, "id"));
                if (kept == null) Store.Add("vendor:bookings", booking);
                else Store.Merge(kept, booking);
                count++;
            }

            if (count > 0) Store.Next("vendor:booking-changes", 1);
            return Envelope(true, new JObject { { "bookings", count } });
        }

        /// <summary>Online bookings (KmApi): the centre's data as last synchronised, and the parents' booking requests.</summary>
        private static Reply OnlineBookings(Request request, string op, JObject sent)
        {
            if (!AppKeys.Contains(request.Bearer())) return Message(401, "An API token is required.");
            sent = sent ?? new JObject();
            var centreId = (string)sent["centreId"] ?? (string)sent["id"] ?? (string)sent["centre"]?["id"];
            var centre = Store.Find("vendor:online-centres", new[] { ("id", "eq", centreId) });
            var requests = Store.Items("vendor:booking-requests").Where(r => (string)r["centreId"] == centreId).ToList();
            switch (op)
            {
                case "sync":
                case "verify":
                    if (centre == null) centre = Store.Add("vendor:online-centres", new JObject { { "id", centreId } });
                    Store.Merge(centre, sent);
                    return Reply.Empty(204);
                case "updatelogo":
                case "clearlogo":
                    if (centre == null) return Message(404, "Centre not found.");
                    centre["logo"] = op == "updatelogo" ? sent["logo"] : null;
                    centre["contentType"] = op == "updatelogo" ? sent["contentType"] : null;
                    Store.Changed();
                    return Reply.Empty(204);
                case "clearcentre":
                    if (centre != null) Store.Remove("vendor:online-centres", centre);
                    foreach (var r in requests) Store.Remove("vendor:booking-requests", r);
                    return Reply.Empty(204);
                case "bookingrequests":
                    return Reply.Json(200, new JArray(requests));
                case "updaterequest":
                    var changed = new JArray();
                    foreach (var item in (sent["bookings"] as JArray ?? new JArray()).OfType<JObject>())
                    {
                        var kept = requests.FirstOrDefault(r => string.Equals((string)Store.Field(r, "id"), (string)Store.Field(item, "id"), StringComparison.OrdinalIgnoreCase));
                        if (kept == null) continue;
                        kept["status"] = Store.Field(item, "status");
                        changed.Add(kept);
                    }

                    Store.Changed();
                    return Reply.Json(200, changed);
            }

            return Message(404, "Unknown call.");
        }

        /// <summary>The parent portal keeps the statements uploaded to it (multipart form, part pdfFile).</summary>
        private static Reply PortalUpload(Request request)
        {
            var latin1 = System.Text.Encoding.GetEncoding(28591);
            var text = latin1.GetString(request.Body);
            var boundary = Regex.Match(request.ContentType, "boundary=\"?([^\";]+)").Groups[1].Value;
            var part = Regex.Match(text, "filename=\"?(?<name>[^\";\r\n]+)[^\r\n]*\r\n(?:[^\r\n]+\r\n)*\r\n");
            var end = part.Success ? text.IndexOf("\r\n--" + boundary, part.Index + part.Length, StringComparison.Ordinal) : -1;
            if (boundary.Length == 0 || end < 0) return Message(400, "A file is required.");
            var name = Path.GetFileName(part.Groups["name"].Value);
            var folder = Path.Combine(Program.DataDir, "uploads");
            Directory.CreateDirectory(folder);
            File.WriteAllBytes(Path.Combine(folder, name), latin1.GetBytes(text.Substring(part.Index + part.Length, end - part.Index - part.Length)));
            Store.Add("vendor:portal-files", new JObject { { "fileName", name }, { "receivedOn", Program.Stamp() } });
            return Message(200, "File uploaded.");
        }
    }
}
