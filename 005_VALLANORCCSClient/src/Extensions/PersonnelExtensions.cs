using System.Collections.Generic;
using System.Linq;
using VALLANOR.CCS.Client.Entities.AccountManagement.Personnel;

namespace VALLANOR.CCS.Client.Extensions
{
    public static class PersonnelExtensions
    {
        /// <summary>
        /// Joins the records of one person (same person ID), as found once under the provider and
        /// once under the service, into one record: the first record's details with the roles of
        /// all of them, and the first non-empty list of each other kind.
        /// </summary>
        public static IEnumerable<CCSPersonnel> MergePersonnel(this IEnumerable<CCSPersonnel> personnel)
        {
            foreach (var records in personnel.GroupBy(p => p.PersonId))
            {
                var list = records.ToList();
                var merged = list[0];

                IList<T> FirstNonEmpty<T>(System.Func<CCSPersonnel, IList<T>> selector) =>
                    list.Select(selector).FirstOrDefault(l => l != null && l.Count > 0) ?? selector(merged);

                merged.ServiceId = list.Select(p => p.ServiceId).FirstOrDefault(id => !string.IsNullOrEmpty(id));
                merged.ProviderId = list.Select(p => p.ProviderId).FirstOrDefault(id => !string.IsNullOrEmpty(id));
                merged.Roles = list.Where(p => p.Roles != null).SelectMany(p => p.Roles).ToList();
                merged.WWCCDetails = FirstNonEmpty(p => p.WWCCDetails);
                merged.PersonnelPreviousHistories = FirstNonEmpty(p => p.PersonnelPreviousHistories);
                merged.PersonnelOperationOfServices = FirstNonEmpty(p => p.PersonnelOperationOfServices);
                merged.EmployedInAServices = FirstNonEmpty(p => p.EmployedInAServices);
                merged.OtherEnterprises = FirstNonEmpty(p => p.OtherEnterprises);
                merged.SupportingDocuments = FirstNonEmpty(p => p.SupportingDocuments);
                merged.ConflictOfInterests = FirstNonEmpty(p => p.ConflictOfInterests);

                yield return merged;
            }
        }
    }
}
