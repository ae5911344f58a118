/*
 * Reads notifications, correspondences and correspondence attachments asynchronously. Each read
 * takes its own data-filter type and returns a sequence of entities.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Messages;

namespace VALLANOR.CCS.Client.CustomClients;

public interface IMessagesClient
{
    Task<IEnumerable<CcsNotification>> GetNotificationsAsync(NotificationDataFilter dataFilter = null,
        CancellationToken cancellationToken = default);

    Task<IEnumerable<CcsCorrespondence>> GetCorrespondencesAsync(CorrespondencesDataFilter dataFilter = null,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Unlike the two reads above, the attachment filter has no default value, so every caller must
    /// supply one.
    /// </summary>
    Task<IEnumerable<CcsCorrespondenceAttachment>> GetCorrespondenceAttachments(
        CorrespondenceAttachmentDataFilter dataAttachmentDataFilter, CancellationToken cancellationToken = default);
}
