/*
 * Contract shared by the SMTP and SendGrid senders. It exposes a provider name, a settings summary
 * with secrets masked, and single and batch asynchronous sends.
 */
using System.Collections.Generic;
using System.Threading.Tasks;
using DordaNia.Services.Models.Mail;

namespace DordaNia.Services.Interfaces
{
    public interface IEmailService
    {
        /// <summary>
        /// Provider Name
        /// </summary>
        string ServiceName { get; }

        /// <summary>
        /// Masked settings details
        /// </summary>
        string SettingsDetails { get; }

        Task SendAsync(EmailMessage message);
        Task SendAsync(IEnumerable<EmailMessage> messages);
    }
}
