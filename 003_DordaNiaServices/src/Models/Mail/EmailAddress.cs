namespace DordaNia.Services.Models.Mail
{
    /// <summary>
    /// A mailbox: the address and an optional display name.
    /// </summary>
    public class EmailAddress
    {
        public string Email { get; set; }

        public string Name { get; set; }

        public static EmailAddress FromEmail(string email, string name)
        {
            return new EmailAddress { Email = email, Name = name };
        }
    }
}
