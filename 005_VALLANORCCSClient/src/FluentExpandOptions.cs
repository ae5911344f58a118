using System.Collections.Generic;
using System.Linq;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// The associations to expand in a query ($expand), e.g. "Roles" or "SessionOfCares/Attendances".
    /// A comma separated string or a string array converts to it implicitly.
    /// </summary>
    public class FluentExpandOptions
    {
        private readonly List<string> _associations = new List<string>();

        public static FluentExpandOptions Create(params string[] associations)
        {
            return new FluentExpandOptions().To(associations);
        }

        /// <summary>
        /// Adds associations; blank names and repeats are left out.
        /// </summary>
        public FluentExpandOptions To(params string[] associations)
        {
            foreach (var association in associations.Select(a => a?.Trim()).Where(a => !string.IsNullOrEmpty(a)))
            {
                if (!_associations.Contains(association))
                {
                    _associations.Add(association);
                }
            }

            return this;
        }

        /// <summary>
        /// The associations joined with commas, as $expand takes them.
        /// </summary>
        public override string ToString()
        {
            return string.Join(",", _associations);
        }

        public static implicit operator FluentExpandOptions(string associations)
        {
            return associations == null ? null : Create(associations.Split(','));
        }

        public static implicit operator FluentExpandOptions(string[] associations)
        {
            return associations == null ? null : Create(associations);
        }
    }
}
