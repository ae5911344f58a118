/*
 * Common audit fields for models: id, creation and update stamps, creator and updater ids, and
 * active and soft-delete flags. The constructor marks each new instance active and not deleted,
 * and stamps CreatedOn with the local time.
 */
using System;

namespace DordaNia.Services.QkfsServiceApi.Models
{
    public class BaseModel
    {

        public BaseModel()
        {
            IsDeleted = false;
            IsActive = true;
            CreatedOn = DateTime.Now;
        }

        public Guid Id { get; set; }
        public DateTime CreatedOn { get; set; }
        public Guid CreatedBy { get; set; }
        public DateTime? UpdatedOn { get; set; }
        public Guid? UpdatedBy { get; set; }
        public bool IsActive { get; set; }
        public DateTime? DeletedDate { get; set; }
        public bool? IsDeleted { get; set; }
    }
}
