/*
 * Builds an HTTP request body that packs several pieces of content into one multipart batch. Each
 * added content becomes its own changeset part, wrapping a POST SessionReports request with that
 * content's headers and body. The framing and bodies are written directly to the output stream
 * when the content is serialised. The outer boundary is fixed at construction and announced in the
 * Content-Type header, and disposing this object disposes every nested part.
 */
namespace VALLANOR.CCS.Client.Http
{
    using System;
    using System.Collections.Generic;
    using System.Globalization;
    using System.IO;
    using System.Net;
    using System.Net.Http;
    using System.Net.Http.Headers;
    using System.Text;
    using System.Threading.Tasks;

    public class JsonBatchMultipartContent : HttpContent
    {
        private const string MultipartContentType = "multipart/mixed";
        /// <summary>
        /// Grows as Add is called and is set to null on dispose.
        /// </summary>
        private List<HttpContent> nested_content;
        private readonly string boundary;

        public string BatchName { get; set; }

        public JsonBatchMultipartContent() : this("mixed")
        {

        }

        /// <summary>
        /// The default boundary is a new GUID in D format, which is 36 characters and so within the
        /// 70-character limit checked below.
        /// </summary>
        public JsonBatchMultipartContent(string subtype) : this(subtype, Guid.NewGuid().ToString("D", CultureInfo.InvariantCulture))
        {
        }

        public JsonBatchMultipartContent(string subtype, string boundary)
        {
            if (string.IsNullOrWhiteSpace(subtype))
                throw new ArgumentException("boundary");
            if (string.IsNullOrWhiteSpace(boundary))
                throw new ArgumentException("boundary");
            // Matches the MIME multipart limit of 70 characters per boundary.
            if (boundary.Length > 70)
                throw new ArgumentOutOfRangeException("boundary");

            this.boundary = boundary;
            nested_content = new List<HttpContent>(2);

            // The header parameter puts the boundary in quotes, while the delimiter lines in the
            // body use it unquoted.
            Headers.ContentType = new MediaTypeHeaderValue("multipart/" + subtype) { Parameters = { new NameValueHeaderValue("boundary", "\"" + boundary + "\"")}};
        }

        public virtual void Add(HttpContent content)
        {
            if (content == null)
            {
                throw new ArgumentNullException("content");
            }

            if (nested_content == null)
            {
                nested_content = new List<HttpContent>();
            }

            nested_content.Add(content);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                foreach (var content in nested_content ?? new List<HttpContent>())
                {
                    content.Dispose();
                }
                nested_content = null;
            }

            base.Dispose(disposing);
        }

        /// <summary>
        /// For each part, the framing text is built, encoded as ASCII and written, and then the
        /// part's own content is copied to the stream. The closing changeset delimiter stays in the
        /// builder and is written together with the next part's framing or with the final
        /// delimiter.
        /// </summary>
        protected override async Task SerializeToStreamAsync(Stream stream, TransportContext context)
        {
            var count = nested_content.Count;
            var sb = new StringBuilder();

            for (int i = 0; i < count; i++)
            {
                sb.Append("--" + boundary + "\r\n");

                // Each part gets its own changeset boundary numbered from 1; for example, the
                // third part uses changeset_ID_3.
                var boundaryId = string.Format("changeset_ID_{0}", i + 1);

                sb.Append("Content-Type: multipart/mixed; boundary=" + boundaryId + "\r\n");
                sb.Append("\r\n");

                sb.Append("--" + boundaryId + "\r\n");
                sb.Append("Content-Type: application/http\r\n");
                sb.Append("Content-Transfer-Encoding: binary\r\n");
                sb.Append("\r\n");

                HttpContent c = nested_content[i];

                // The request line is the same for every part; only the headers and the body vary.
                sb.Append("POST SessionReports HTTP/1.1\r\n");

                foreach (KeyValuePair<string, IEnumerable<string>> header in c.Headers)
                {
                    sb.Append(header.Key);
                    sb.Append(':').Append(' ');
                    // Several values of one header are joined with no separator between them.
                    foreach (string s in header.Value)
                    {
                        sb.Append(s);
                    }

                    sb.Append('\r').Append('\n');
                }

                sb.Append("Accept: application/json\r\n");
                sb.Append('\r').Append('\n');
                // ASCII encoding replaces any non-ASCII character in header values with a question
                // mark.
                var buffer = Encoding.ASCII.GetBytes(sb.ToString());
                sb.Clear();

                await stream.WriteAsync(buffer, 0, buffer.Length).ConfigureAwait(false);

                await c.CopyToAsync(stream, context).ConfigureAwait(false);
                sb.Append("\r\n--" + boundaryId + "--\r\n");
                // A blank line separates parts, but none is added after the last part.
                if (i != count - 1)
                {
                    sb.Append("\r\n");
                }
            }

            // Ends with the closing delimiter --boundary--. With no parts added, the body is just
            // CRLF followed by this delimiter.
            sb.Append('\r').Append('\n');

            sb.Append('-').Append('-');
            sb.Append(boundary);
            sb.Append('-').Append('-');

            var finalBuffer = Encoding.ASCII.GetBytes(sb.ToString());
            await stream.WriteAsync(finalBuffer, 0, finalBuffer.Length).ConfigureAwait(false);
        }

        /// <summary>
        /// Returning false tells HttpClient that the length is unknown until the body has been
        /// written.
        /// </summary>
        protected override bool TryComputeLength(out long length)
        {
            length = 0;
            return false;
        }

        public IEnumerator<HttpContent> GetEnumerator()
        {
            return nested_content.GetEnumerator();
        }
    }
}
