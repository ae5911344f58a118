/*
 * Centre with an id, a name, opening and closing hours held as strings, and a single AccountCentre
 * link. It does not derive from BaseModel.
 */
using System;

namespace DordaNia.Services.QkfsServiceApi.Models
{
    public class CentreModel
    {
        public Guid Id { get; set; }
        public string Name { get; set; }
        public string OpenHours { get; set; }
        public string CloseHours { get; set; }

        public AccountCentreModel AccountCentre { get; set; }
    }
}
