using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using DordaNia.Services.EmailServices;
using DordaNia.Services.Models.Mail;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Libraries.Tests
{
    public class ServicesMailTests
    {
        private static EmailMessage NewMessage(byte[] attachment)
        {
            var message = new EmailMessage
            {
                From = EmailAddress.FromEmail("centre@example.com", "Centre"),
                Subject = "Your statement",
                TextPart = "Please find your statement attached."
            };
            message.To.Add(EmailAddress.FromEmail("parent@example.com", "Parent"));
            message.Categories.Add("km:Centre");
            message.Attachments.Add(new EmailAttachment { Filename = "statement.pdf", ContentType = "application/pdf", FileContent = attachment });
            return message;
        }

        [Fact]
        public async Task SmtpServiceDeliversTheMessageAndItsAttachmentWhole()
        {
            var attachment = new byte[5000];
            new Random(7).NextBytes(attachment);

            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            try
            {
                var received = ReceiveOneMessageAsync(listener);
                var service = new GenericSmtpMailService(new SmtpSettings { Host = "127.0.0.1", Port = ((IPEndPoint)listener.LocalEndpoint).Port });

                await service.SendAsync(NewMessage(attachment));
                Assert.True(await Task.WhenAny(received, Task.Delay(30000)) == received, "the SMTP listener got no message");
                var data = await received;

                Assert.Contains("RCPT TO:<parent@example.com>", data.Envelope, StringComparison.OrdinalIgnoreCase);
                Assert.Contains("Subject: Your statement", data.Message);
                Assert.Equal(attachment, ReadBase64Part(data.Message, "statement.pdf"));
            }
            finally
            {
                listener.Stop();
            }
        }

        [Fact]
        public async Task SendGridServicePostsTheMailSendBody()
        {
            var handler = new ServicesHttpHandler(HttpStatusCode.Accepted);
            var service = new SendGridMailService(
                new Dictionary<string, string> { { "SendGrid:Url", "http://localhost" }, { "SendGrid:ApiKey", "sg-key" } },
                new HttpClient(handler));
            var attachment = Encoding.ASCII.GetBytes("%PDF-1.4");

            await service.SendAsync(NewMessage(attachment));

            var request = handler.Requests.Single();
            Assert.Equal(HttpMethod.Post, request.Method);
            Assert.Equal("/v3/mail/send", request.Uri.AbsolutePath);
            Assert.Equal("Bearer sg-key", request.Authorization);
            var body = JObject.Parse(request.Body);
            Assert.Equal("parent@example.com", (string)body["personalizations"][0]["to"][0]["email"]);
            Assert.Equal("centre@example.com", (string)body["from"]["email"]);
            Assert.Equal("Your statement", (string)body["subject"]);
            Assert.Equal("text/plain", (string)body["content"][0]["type"]);
            Assert.Equal("Please find your statement attached.", (string)body["content"][0]["value"]);
            Assert.Equal(Convert.ToBase64String(attachment), (string)body["attachments"][0]["content"]);
            Assert.Equal("statement.pdf", (string)body["attachments"][0]["filename"]);
            Assert.Equal("km:Centre", (string)body["categories"][0]);
        }

        [Fact]
        public async Task SendGridServiceFailsWhenTheMessageIsRefused()
        {
            var service = new SendGridMailService(
                new Dictionary<string, string> { { "SendGrid:Url", "http://localhost" }, { "SendGrid:ApiKey", "sg-key" } },
                new HttpClient(new ServicesHttpHandler(HttpStatusCode.BadRequest)));

            await Assert.ThrowsAsync<HttpRequestException>(() => service.SendAsync(NewMessage(new byte[1])));
        }

        private static byte[] ReadBase64Part(string message, string filename)
        {
            var lines = message.Split(new[] { "\r\n" }, StringSplitOptions.None);
            var start = Array.FindIndex(lines, l => l.Contains(filename));
            Assert.True(start >= 0, "no part named " + filename);
            while (lines[start].Length > 0)
            {
                start++;
            }

            var base64 = string.Concat(lines.Skip(start + 1).TakeWhile(l => l.Length > 0 && !l.StartsWith("--")));
            return Convert.FromBase64String(base64);
        }

        private sealed class SmtpData
        {
            public string Envelope;
            public string Message;
        }

        /// <summary>
        /// A minimal SMTP listener: accepts one connection and answers every command until QUIT;
        /// the task ends with the envelope and the DATA of the first message.
        /// </summary>
        private static Task<SmtpData> ReceiveOneMessageAsync(TcpListener listener)
        {
            var received = new TaskCompletionSource<SmtpData>();
            Task.Run(async () =>
            {
                try
                {
                    using (var client = await listener.AcceptTcpClientAsync())
                    using (var stream = client.GetStream())
                    using (var reader = new StreamReader(stream, Encoding.ASCII))
                    using (var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true })
                    {
                        var envelope = new StringBuilder();
                        await writer.WriteLineAsync("220 localhost ready");
                        string line;
                        while ((line = await reader.ReadLineAsync()) != null)
                        {
                            envelope.AppendLine(line);
                            if (line.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase))
                            {
                                await writer.WriteLineAsync("221 bye");
                                break;
                            }

                            if (!line.StartsWith("DATA", StringComparison.OrdinalIgnoreCase))
                            {
                                await writer.WriteLineAsync("250 ok");
                                continue;
                            }

                            await writer.WriteLineAsync("354 end with <CRLF>.<CRLF>");
                            var message = new StringBuilder();
                            while ((line = await reader.ReadLineAsync()) != null && line != ".")
                            {
                                message.Append(line.StartsWith("..") ? line.Substring(1) : line).Append("\r\n");
                            }

                            await writer.WriteLineAsync("250 queued");
                            received.TrySetResult(new SmtpData { Envelope = envelope.ToString(), Message = message.ToString() });
                        }
                    }
                }
                catch (Exception ex)
                {
                    received.TrySetException(ex);
                }

                received.TrySetException(new InvalidOperationException("the connection closed before a message came"));
            });
            return received.Task;
        }
    }

    /// <summary>
    /// Answers every request from a function and keeps what was sent.
    /// </summary>
    internal sealed class ServicesHttpHandler : HttpMessageHandler
    {
        private readonly Func<HttpRequestMessage, HttpResponseMessage> _answer;

        public ServicesHttpHandler(HttpStatusCode status)
            : this(r => new HttpResponseMessage(status))
        {
        }

        public ServicesHttpHandler(Func<HttpRequestMessage, HttpResponseMessage> answer)
        {
            _answer = answer;
        }

        public List<ServicesRecordedRequest> Requests { get; } = new List<ServicesRecordedRequest>();

        protected override async Task<HttpResponseMessage> SendAsync(HttpRequestMessage request, CancellationToken cancellationToken)
        {
            Requests.Add(new ServicesRecordedRequest
            {
                Method = request.Method,
                Uri = request.RequestUri,
                Authorization = request.Headers.Authorization?.ToString(),
                Headers = request.Headers.ToDictionary(h => h.Key, h => string.Join(",", h.Value)),
                Body = request.Content == null ? null : await request.Content.ReadAsStringAsync()
            });
            return _answer(request);
        }

        public static HttpResponseMessage Json(HttpStatusCode status, string json)
        {
            return new HttpResponseMessage(status) { Content = new StringContent(json, Encoding.UTF8, "application/json") };
        }
    }

    internal sealed class ServicesRecordedRequest
    {
        public HttpMethod Method;
        public Uri Uri;
        public string Authorization;
        public Dictionary<string, string> Headers;
        public string Body;
    }
}
