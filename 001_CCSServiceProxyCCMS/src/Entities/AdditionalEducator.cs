/*
 * Holds data for one additional educator: the identifier, first and last names and hours as text,
 * plus a care date.
 */
using System;

namespace CCSServiceProxy.CCMS.Entities
{
    /// <summary>
    /// Represents an additional educator.
    /// </summary>
    public class AdditionalEducator
    {
        public string AdditionalEducatorId { get; set; }

        public string AdditionalEducatorFirstName { get; set; }

        public string AdditionalEducatorLastName { get; set; }

        public string AdditionalEducatorHours { get; set; }

        public DateTime CareDate { get; set; }
    }
}
