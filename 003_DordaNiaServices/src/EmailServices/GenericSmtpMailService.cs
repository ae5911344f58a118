/*
 * Sends EmailMessage models over SMTP using settings supplied at construction. Each send builds a
 * new SmtpClient from the host, port, SSL flag and credentials. It converts the message into a
 * MailMessage with body, recipients, reply-to and attachments, and passes it to SendMailAsync. The
 * batch overload starts one send per message and completes when all of them finish.
 */
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Mail;
using System.Collections.Generic;
using System.Text;
using System.Threading.Tasks;
using DordaNia.Services.Models.Mail;
using DordaNia.Services.Interfaces;

namespace DordaNia.Services.EmailServices
{
    public class GenericSmtpMailService : IEmailService
    {
        private readonly SmtpSettings _smtpSettings;

        /// <summary>
        /// Host, port, SSL flag and user name appear as they are. The password shows as "****" when
        /// set and as nothing when empty, so the summary can be displayed without revealing it.
        /// </summary>
        public string SettingsDetails => $"Host: {_smtpSettings.Host}:{_smtpSettings.Port}\r\n" +
                                         $"SSL: {_smtpSettings.UseSSL}\r\n" +
                                         $"Login: {_smtpSettings.UserName}\r\n" +
                                         $"Password: {(string.IsNullOrEmpty(_smtpSettings.Password) ? "" : "****")}";

        public string ServiceName { get; } = "Generic SMTP Client";

        public GenericSmtpMailService(SmtpSettings smtpSettings)
        {
            _smtpSettings = smtpSettings;
        }

        /// <summary>
        /// A fresh client is created for every send. Credentials are always attached, even when the
        /// user name and password are empty.
        /// </summary>
        private SmtpClient GetClient()
        {
            return new SmtpClient(_smtpSettings.Host, _smtpSettings.Port)
            {
                EnableSsl = _smtpSettings.UseSSL,
                Credentials = new NetworkCredential(_smtpSettings.UserName, _smtpSettings.Password)
            };
        }

        public Task SendAsync(EmailMessage message)
        {
            var client = GetClient();
            // BuildMessage runs inside the task, so a malformed address or attachment surfaces as
            // a faulted task rather than as a synchronous throw.
            return Task.Run(async () => { await client.SendMailAsync(BuildMessage(message)); });
        }


        public Task SendAsync(IEnumerable<EmailMessage> messages)
        {
            // Each message gets its own client and all sends run at once. WhenAll faults if any
            // send fails, but only after every send has finished. An empty sequence gives an
            // already completed task.
            return Task.WhenAll(messages.Select(SendAsync));
        }

        private static MailMessage BuildMessage(EmailMessage message)
        {
            var mailMessage = new MailMessage
            {
                From = new MailAddress(message.From.Email, message.From.Name),
                BodyEncoding = Encoding.UTF8
            };

            // A non-empty HTMLPart becomes the whole body with IsBodyHtml set, and TextPart is
            // dropped. For example, HTMLPart "" with TextPart "Hi" sends a plain-text body "Hi".
            if (string.IsNullOrEmpty(message.HTMLPart))
            {
                mailMessage.Body = message.TextPart;
            }
            else
            {
                mailMessage.Body = message.HTMLPart;
                mailMessage.IsBodyHtml = true;
            }

            mailMessage.Subject = message.Subject;

            // A null recipient list turns into an empty sequence, so the matching loop below adds
            // no addresses.
            var to = message.To as IEnumerable<EmailAddress> ?? Enumerable.Empty<EmailAddress>();
            var cc = message.CC as IEnumerable<EmailAddress> ?? Enumerable.Empty<EmailAddress>();
            var bcc = message.Bcc as IEnumerable<EmailAddress> ?? Enumerable.Empty<EmailAddress>();

            foreach (var emailAddress in to)
            {
                mailMessage.To.Add(new MailAddress(emailAddress.Email.Trim(), emailAddress.Name));
            }

            foreach (var emailAddress in cc)
            {
                mailMessage.CC.Add(new MailAddress(emailAddress.Email.Trim(), emailAddress.Name));
            }

            foreach (var emailAddress in bcc)
            {
                mailMessage.Bcc.Add(new MailAddress(emailAddress.Email.Trim(), emailAddress.Name));
            }

            // Reply-to is added only when it has a non-blank address, as the SendGrid service does.
            if (!string.IsNullOrWhiteSpace(message.ReplyTo?.Email))
            {
                mailMessage.ReplyToList.Add(new MailAddress(message.ReplyTo.Email.Trim(), message.ReplyTo.Name));
            }

            foreach (var attachment in message.Attachments)
            {
                mailMessage.Attachments.Add(ParseAttachment(attachment));
            }

            return mailMessage;
        }

        private static Attachment ParseAttachment(EmailAttachment attachment)
        {
            // The raw FileContent bytes are wrapped in a MemoryStream, and ContentType is used as
            // the attachment's media type.
            return new Attachment(
                new MemoryStream(attachment.FileContent),
                attachment.Filename, attachment.ContentType);
        }
    }
}
