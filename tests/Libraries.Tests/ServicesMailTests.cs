using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Net.Http;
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
