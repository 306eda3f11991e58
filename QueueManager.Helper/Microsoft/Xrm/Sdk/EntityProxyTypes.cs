/*
 * Typed wrappers over the Dynamics CRM SDK Entity class. Each class pins its entity logical name
 * in its constructor and exposes properties that read and write the entity's attribute bag through
 * GetAttributeValue and SetAttributeValue. Contact, Email and Incident route their Id override
 * through the nullable primary-key property, so the key attribute and base Id stay in step. Email
 * turns party-list attributes into ActivityParty sequences and back again through
 * EntityCollection. ServiceContext wraps an IOrganizationService and hands out a LINQ query for
 * each typed entity. The assembly attribute marks this assembly as holding proxy types, so the SDK
 * can map logical names to these classes.
 */
#pragma warning disable CS1591
using System.Collections.Generic;
using System.Linq;

[assembly: Microsoft.Xrm.Sdk.Client.ProxyTypesAssemblyAttribute()]

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("activityparty")]
public partial class ActivityParty : Microsoft.Xrm.Sdk.Entity
{
	/// <summary>
	/// Must match the EntityLogicalNameAttribute above. It is passed to the base constructor, so a
	/// new instance already carries this logical name.
	/// </summary>
	public const string EntityLogicalName = "activityparty";

	/// <summary>
	/// Every instance starts with LogicalName set, so Email.GetParties can turn plain entities into
	/// this class with ToEntity&lt;ActivityParty&gt;.
	/// </summary>
	public ActivityParty() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("addressused")]
	public string AddressUsed
	{
		// GetAttributeValue returns default(T) when the attribute is missing, so an unloaded value
		// reads as null.
		get { return this.GetAttributeValue<string>("addressused"); }
		set { this.SetAttributeValue("addressused", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("partyid")]
	public Microsoft.Xrm.Sdk.EntityReference PartyId
	{
		// Reference to the record that takes part in the activity, for example a contact or a
		// queue.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("partyid"); }
		set { this.SetAttributeValue("partyid", value); }
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("contact")]
public partial class Contact : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "contact";

	public Contact() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("contactid")]
	public System.Nullable<System.Guid> ContactId
	{
		// Nullable, so a missing attribute reads as null rather than Guid.Empty.
		get { return this.GetAttributeValue<System.Nullable<System.Guid>>("contactid"); }
		set
		{
			// Writes the attribute first, then mirrors it into base.Id. For example, ContactId =
			// null stores null under contactid and sets Id to Guid.Empty.
			this.SetAttributeValue("contactid", value);
			base.Id = value ?? System.Guid.Empty;
		}
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("contactid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		// Setting Id goes through ContactId, so the contactid attribute is written too. For
		// example, Id = g stores g under contactid and in base.Id.
		set { this.ContactId = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("emailaddress1")]
	public string EMailAddress1
	{
		get { return this.GetAttributeValue<string>("emailaddress1"); }
		set { this.SetAttributeValue("emailaddress1", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("emailaddress2")]
	public string EMailAddress2
	{
		get { return this.GetAttributeValue<string>("emailaddress2"); }
		set { this.SetAttributeValue("emailaddress2", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("emailaddress3")]
	public string EMailAddress3
	{
		get { return this.GetAttributeValue<string>("emailaddress3"); }
		set { this.SetAttributeValue("emailaddress3", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("firstname")]
	public string FirstName
	{
		get { return this.GetAttributeValue<string>("firstname"); }
		set { this.SetAttributeValue("firstname", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("fullname")]
	public string FullName
	{
		// No setter is declared, so the value only comes from records loaded from the service.
		get { return this.GetAttributeValue<string>("fullname"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("lastname")]
	public string LastName
	{
		get { return this.GetAttributeValue<string>("lastname"); }
		set { this.SetAttributeValue("lastname", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("parentcustomerid")]
	public Microsoft.Xrm.Sdk.EntityReference ParentCustomerId
	{
		// Lookup to the contact's parent customer record.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("parentcustomerid"); }
		set { this.SetAttributeValue("parentcustomerid", value); }
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("email")]
public partial class Email : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "email";

	public Email() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("activityid")]
	public System.Nullable<System.Guid> ActivityId
	{
		get { return this.GetAttributeValue<System.Nullable<System.Guid>>("activityid"); }
		set
		{
			this.SetAttributeValue("activityid", value);
			// Keeps activityid and base.Id equal. A null key becomes Guid.Empty in Id.
			base.Id = value ?? System.Guid.Empty;
		}
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("activityid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		// Setting Id also writes activityid through ActivityId.
		set { this.ActivityId = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("bcc")]
	public IEnumerable<ActivityParty> Bcc
	{
		// Each get builds a new list, so adding to or removing from it changes nothing on the
		// email. Assign the edited sequence back through the setter.
		get { return this.GetParties("bcc"); }
		set { this.SetParties("bcc", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("description")]
	public string Description
	{
		get { return this.GetAttributeValue<string>("description"); }
		set { this.SetAttributeValue("description", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("directioncode")]
	public System.Nullable<bool> DirectionCode
	{
		// Nullable bool, so a value that was never loaded reads as null rather than false.
		get { return this.GetAttributeValue<System.Nullable<bool>>("directioncode"); }
		set { this.SetAttributeValue("directioncode", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("from")]
	public IEnumerable<ActivityParty> From
	{
		// Uses the same party-list conversion as To and Bcc, keyed by the attribute name.
		get { return this.GetParties("from"); }
		set { this.SetParties("from", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("ownerid")]
	public Microsoft.Xrm.Sdk.EntityReference OwnerId
	{
		// Lookup to the owner of the email.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("ownerid"); }
		set { this.SetAttributeValue("ownerid", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("regardingobjectid")]
	public Microsoft.Xrm.Sdk.EntityReference RegardingObjectId
	{
		// Lookup to the record the email concerns, for example a case.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("regardingobjectid"); }
		set { this.SetAttributeValue("regardingobjectid", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("subject")]
	public string Subject
	{
		get { return this.GetAttributeValue<string>("subject"); }
		set { this.SetAttributeValue("subject", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("submittedby")]
	public string SubmittedBy
	{
		get { return this.GetAttributeValue<string>("submittedby"); }
		set { this.SetAttributeValue("submittedby", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("to")]
	public IEnumerable<ActivityParty> To
	{
		// Recipients are stored as an EntityCollection of activityparty entities under the to
		// attribute.
		get { return this.GetParties("to"); }
		set { this.SetParties("to", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("trackingtoken")]
	public string TrackingToken
	{
		get { return this.GetAttributeValue<string>("trackingtoken"); }
		set { this.SetAttributeValue("trackingtoken", value); }
	}

	/// <summary>
	/// Reads the collection stored under the given attribute and converts each entity to
	/// ActivityParty.
	/// </summary>
	private IEnumerable<ActivityParty> GetParties(string attributeLogicalName)
	{
		Microsoft.Xrm.Sdk.EntityCollection collection = this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityCollection>(attributeLogicalName);
		// A missing attribute gives null. An empty collection gives an empty list, so callers can
		// tell the two apart.
		if (collection == null) return null;
		// ToList materializes the result once, so enumerating it again does not repeat the
		// ToEntity conversion.
		return collection.Entities.Select(party => party.ToEntity<ActivityParty>()).ToList();
	}

	/// <summary>
	/// Reverse of GetParties. Null stores null, which clears the attribute. Any other sequence is
	/// wrapped in a new EntityCollection.
	/// </summary>
	private void SetParties(string attributeLogicalName, IEnumerable<ActivityParty> value)
	{
		// Cast is needed because EntityCollection takes a list of Entity. ToList enumerates the
		// input once, when the value is set.
		this.SetAttributeValue(attributeLogicalName,
			value == null ? null : new Microsoft.Xrm.Sdk.EntityCollection(value.Cast<Microsoft.Xrm.Sdk.Entity>().ToList()));
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("incident")]
public partial class Incident : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "incident";

	public Incident() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("incidentid")]
	public System.Nullable<System.Guid> IncidentId
	{
		get { return this.GetAttributeValue<System.Nullable<System.Guid>>("incidentid"); }
		set
		{
			this.SetAttributeValue("incidentid", value);
			// Same key mirroring as Contact, so incidentid and base.Id stay equal.
			base.Id = value ?? System.Guid.Empty;
		}
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("incidentid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		// Routes Id through IncidentId so the incidentid attribute is set as well.
		set { this.IncidentId = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("caseorigincode")]
	public Microsoft.Xrm.Sdk.OptionSetValue CaseOriginCode
	{
		// Holds the option's integer. IncidentOriginCode gives named values, for example new
		// OptionSetValue((int)IncidentOriginCode.Email) carries 2.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.OptionSetValue>("caseorigincode"); }
		set { this.SetAttributeValue("caseorigincode", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("customerid")]
	public Microsoft.Xrm.Sdk.EntityReference CustomerId
	{
		// Lookup to the customer record for the case.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("customerid"); }
		set { this.SetAttributeValue("customerid", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("description")]
	public string Description
	{
		get { return this.GetAttributeValue<string>("description"); }
		set { this.SetAttributeValue("description", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("ownerid")]
	public Microsoft.Xrm.Sdk.EntityReference OwnerId
	{
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("ownerid"); }
		set { this.SetAttributeValue("ownerid", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("responsiblecontactid")]
	public Microsoft.Xrm.Sdk.EntityReference ResponsibleContactId
	{
		// Lookup to the contact responsible for the case.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("responsiblecontactid"); }
		set { this.SetAttributeValue("responsiblecontactid", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("ticketnumber")]
	public string TicketNumber
	{
		get { return this.GetAttributeValue<string>("ticketnumber"); }
		// Plain string with a setter, so a value assigned here is stored like any other attribute.
		set { this.SetAttributeValue("ticketnumber", value); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("title")]
	public string Title
	{
		get { return this.GetAttributeValue<string>("title"); }
		set { this.SetAttributeValue("title", value); }
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("organization")]
public partial class Organization : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "organization";

	public Organization() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("organizationid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		// Unlike Contact, the setter changes only base.Id and writes no organizationid attribute.
		set { base.Id = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("caseprefix")]
	public string CasePrefix
	{
		// Read-only, filled only from organization records loaded from the service.
		get { return this.GetAttributeValue<string>("caseprefix"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("uniquespecifierlength")]
	public System.Nullable<int> UniqueSpecifierLength
	{
		// Nullable int, so an unloaded value reads as null instead of 0.
		get { return this.GetAttributeValue<System.Nullable<int>>("uniquespecifierlength"); }
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("queue")]
public partial class Queue : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "queue";

	public Queue() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("queueid")]
	public System.Nullable<System.Guid> QueueId
	{
		// Only a getter. Setting Id does not write queueid, so a Queue whose Id is set locally
		// still reads QueueId as null.
		get { return this.GetAttributeValue<System.Nullable<System.Guid>>("queueid"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("queueid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		// Writes base.Id only, and QueueId is not updated.
		set { base.Id = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("emailaddress")]
	public string EMailAddress
	{
		get { return this.GetAttributeValue<string>("emailaddress"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("name")]
	public string Name
	{
		get { return this.GetAttributeValue<string>("name"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("ownerid")]
	public Microsoft.Xrm.Sdk.EntityReference OwnerId
	{
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("ownerid"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("queuetypecode")]
	public Microsoft.Xrm.Sdk.OptionSetValue QueueTypeCode
	{
		// The queue type as an option value. QueueQueueTypeCode defines DefaultValue as 1.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.OptionSetValue>("queuetypecode"); }
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("queueitem")]
public partial class QueueItem : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "queueitem";

	public QueueItem() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("queueitemid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		// Plain base.Id pass-through. No queueitemid attribute is written.
		set { base.Id = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("enteredon")]
	public System.Nullable<System.DateTime> EnteredOn
	{
		// Nullable, so an unloaded value reads as null rather than DateTime.MinValue.
		get { return this.GetAttributeValue<System.Nullable<System.DateTime>>("enteredon"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("objectid")]
	public Microsoft.Xrm.Sdk.EntityReference ObjectId
	{
		// Lookup to the record held in the queue. Its type also appears in ObjectTypeCode.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("objectid"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("objecttypecode")]
	public Microsoft.Xrm.Sdk.OptionSetValue ObjectTypeCode
	{
		// The integer matches QueueItemObjectTypeCode, for example 112 for Case or 4202 for Email.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.OptionSetValue>("objecttypecode"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("queueid")]
	public Microsoft.Xrm.Sdk.EntityReference QueueId
	{
		// Unlike Queue.QueueId, this is an EntityReference that points to the containing queue.
		get { return this.GetAttributeValue<Microsoft.Xrm.Sdk.EntityReference>("queueid"); }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("title")]
	public string Title
	{
		get { return this.GetAttributeValue<string>("title"); }
	}
}

[Microsoft.Xrm.Sdk.Client.EntityLogicalNameAttribute("systemuser")]
public partial class SystemUser : Microsoft.Xrm.Sdk.Entity
{
	public const string EntityLogicalName = "systemuser";

	public SystemUser() : base(EntityLogicalName)
	{
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("systemuserid")]
	public override System.Guid Id
	{
		get { return base.Id; }
		set { base.Id = value; }
	}

	[Microsoft.Xrm.Sdk.AttributeLogicalNameAttribute("internalemailaddress")]
	public string InternalEMailAddress
	{
		// Read-only, filled only from systemuser records loaded from the service.
		get { return this.GetAttributeValue<string>("internalemailaddress"); }
	}
}

public partial class ServiceContext : Microsoft.Xrm.Sdk.Client.OrganizationServiceContext
{
	/// <summary>
	/// All queries run through the given service, which the base context keeps.
	/// </summary>
	public ServiceContext(Microsoft.Xrm.Sdk.IOrganizationService service) : base(service)
	{
	}

	public System.Linq.IQueryable<Contact> ContactSet
	{
		// Each get creates a new IQueryable. It only queries the service when enumerated, and
		// results come back as Contact instances.
		get { return this.CreateQuery<Contact>(); }
	}

	public System.Linq.IQueryable<Email> EmailSet
	{
		// Same pattern as ContactSet. Filters written in LINQ are sent to the service when the
		// query is enumerated.
		get { return this.CreateQuery<Email>(); }
	}

	public System.Linq.IQueryable<Incident> IncidentSet
	{
		get { return this.CreateQuery<Incident>(); }
	}

	public System.Linq.IQueryable<Organization> OrganizationSet
	{
		get { return this.CreateQuery<Organization>(); }
	}

	public System.Linq.IQueryable<Queue> QueueSet
	{
		get { return this.CreateQuery<Queue>(); }
	}

	public System.Linq.IQueryable<QueueItem> QueueItemSet
	{
		// Queries queueitem records, typed as QueueItem.
		get { return this.CreateQuery<QueueItem>(); }
	}

	public System.Linq.IQueryable<SystemUser> SystemUserSet
	{
		// Queries systemuser records, typed as SystemUser.
		get { return this.CreateQuery<SystemUser>(); }
	}
}

namespace Microsoft.Xrm.Sdk
{
	namespace Client
	{
	}
}
#pragma warning restore CS1591
