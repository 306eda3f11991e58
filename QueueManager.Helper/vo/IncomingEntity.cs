using System;

namespace QueueManager.Helper.vo
{
    /// <summary>
    /// The sender of an incoming e-mail, and the customer that its case is opened for.
    /// </summary>
    public class IncomingEntity
    {
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public Guid Id { get; set; }
        public string EntityLogicalName { get; set; }
        public Guid CaseEntityId { get; set; }
        public string CaseEntityType { get; set; }
    }
}
