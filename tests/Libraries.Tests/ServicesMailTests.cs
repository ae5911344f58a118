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

        [Fact]
        public async Task SmtpServiceSendsTheReplyToAddress()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            try
            {
                var received = new TaskCompletionSource<string>();
                _ = Task.Run(() => ReceiveOneMail(listener, received));
                var service = new GenericSmtpMailService(new SmtpSettings { Host = "127.0.0.1", Port = ((IPEndPoint)listener.LocalEndpoint).Port });
                var message = NewMessage(Encoding.ASCII.GetBytes("%PDF-1.4"));
                message.ReplyTo = EmailAddress.FromEmail("office@example.com", "Office");

                await service.SendAsync(message);

                var headers = (await received.Task).Split(new[] { "\r\n" }, StringSplitOptions.None).TakeWhile(l => l.Length > 0);
                Assert.Contains(headers, h => h.StartsWith("Reply-To:", StringComparison.OrdinalIgnoreCase) && h.Contains("office@example.com"));
            }
            finally
            {
                listener.Stop();
            }
        }

        /// <summary>
        /// One SMTP session on the listener that accepts every command and gives the message's data.
        /// </summary>
        private static void ReceiveOneMail(TcpListener listener, TaskCompletionSource<string> received)
        {
            using (var client = listener.AcceptTcpClient())
            using (var stream = client.GetStream())
            using (var reader = new StreamReader(stream, Encoding.ASCII))
            using (var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true })
            {
                writer.WriteLine("220 test");
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    if (line.StartsWith("DATA", StringComparison.OrdinalIgnoreCase))
                    {
                        writer.WriteLine("354 go ahead");
                        var data = new StringBuilder();
                        while ((line = reader.ReadLine()) != null && line != ".")
                        {
                            data.Append(line).Append("\r\n");
                        }
                        writer.WriteLine("250 kept");
                        received.TrySetResult(data.ToString());
                    }
                    else if (line.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase))
                    {
                        writer.WriteLine("221 bye");
                        break;
                    }
                    else
                    {
                        writer.WriteLine("250 ok");
                    }
                }
            }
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
