/*
 * Holds monthly SMS credit figures as plain integer properties; nothing here computes or checks
 * one from another.
 */
namespace DordaNia.Services.Sms
{
    public class SmsServiceBalance
    {
        #region Props

        public int Year { get; set; }

        public int Month { get; set; }

        public int Credit { get; set; }

        public int CreditUtilization { get; set; }

        public int Balance { get; set; }

        #endregion
    }
}
