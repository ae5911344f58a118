using System;

namespace DordaNia.Services.Models.Mail
{
    /// <summary>
    /// A file sent with a message; the SMTP sender streams FileContent, the API sender posts it as
    /// Base64.
    /// </summary>
    public class EmailAttachment
    {
        public string Filename { get; set; }

        public string ContentType { get; set; }

        public byte[] FileContent { get; set; }

        public string Base64Content => FileContent == null ? null : Convert.ToBase64String(FileContent);
    }
}
