using System.Collections.Generic;

namespace DordaNia.Services.Models.Mail
{
    /// <summary>
    /// One message for any IEmailService. The lists start empty, so recipients, categories and
    /// attachments can be added straight away.
    /// </summary>
    public class EmailMessage
    {
        public List<EmailAddress> To { get; set; } = new List<EmailAddress>();

        public List<EmailAddress> CC { get; set; } = new List<EmailAddress>();

        public List<EmailAddress> Bcc { get; set; } = new List<EmailAddress>();

        public EmailAddress From { get; set; }

        public EmailAddress ReplyTo { get; set; }

        public string Subject { get; set; }

        public string HTMLPart { get; set; }

        public string TextPart { get; set; }

        /// <summary>
        /// A provider template that supplies the body in place of TextPart and HTMLPart.
        /// </summary>
        public string TemplateId { get; set; }

        /// <summary>
        /// Values for the template's placeholders.
        /// </summary>
        public object Variables { get; set; }

        public List<string> Categories { get; set; } = new List<string>();

        public List<EmailAttachment> Attachments { get; set; } = new List<EmailAttachment>();
    }
}
