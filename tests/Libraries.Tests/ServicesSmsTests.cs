using System;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Threading.Tasks;
using DordaNia.Services.Sms;
using Newtonsoft.Json.Linq;
using Xunit;

namespace Libraries.Tests
{
    public class ServicesSmsTests
    {
        [Fact]
        public async Task PlivoSendsOneMessageToEveryNumber()
        {
            var handler = new ServicesHttpHandler(HttpStatusCode.Accepted);
            var service = new PlivoSmsService(new HttpClient(handler));

            await service.SendTextAsync("Centre closed today", new[] { "0412 345 678", "61498765432" });

            var request = handler.Requests.Single();
            Assert.Equal(HttpMethod.Post, request.Method);
            Assert.Matches("^/v1/Account/[^/]+/Message/$", request.Uri.AbsolutePath);
            Assert.StartsWith("Basic ", request.Authorization);
            var body = JObject.Parse(request.Body);
            Assert.Equal("61412345678<61498765432", (string)body["dst"]);
            Assert.Equal("Centre closed today", (string)body["text"]);
        }

        [Fact]
        public async Task PlivoRefusalThrowsTheGatewayError()
        {
            var handler = new ServicesHttpHandler(r => ServicesHttpHandler.Json(HttpStatusCode.BadRequest, "{\"error\":\"invalid dst\"}"));
            var service = new PlivoSmsService(new HttpClient(handler));

            var ex = await Assert.ThrowsAsync<InvalidOperationException>(() => service.SendTextAsync("Hi", "0412345678"));

            Assert.Equal("invalid dst", ex.Message);
        }
    }
}
