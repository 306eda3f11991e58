/*
 * Wraps a Dynamics CRM organization service for queue-based e-mail handling: the constructor
 * builds a LINQ context on the same service, lookups of users, queues, queue items, e-mails,
 * contacts, cases and the organization query through that context, and writes, associations and
 * message requests go straight to the service. Around these sit e-mail helpers that split
 * addresses into name and company parts, turn HTML bodies into plain text, guess a contact's
 * parent account from other contacts on the same domain, and send mail either over SMTP or as CRM
 * e-mail activities. Most CRM calls let an OrganizationServiceFault reach the caller, some after
 * logging it. The GetEmail overloads and CleanHtml instead log any exception and return null or
 * the unchanged input.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.Serialization.Json;
using System.Text.RegularExpressions;
using System.ServiceModel;
using System.Threading;
using Microsoft.Xrm.Sdk;
using Microsoft.Xrm.Sdk.Client;
using Microsoft.Xrm.Sdk.Messages;
using Microsoft.Xrm.Sdk.Query;
using PartType = QueueManager.Helper.PartType;
using QueueManager.Helper.vo;
using Microsoft.Crm.Sdk.Messages;
using System.Net.Mail;
using Microsoft.Xrm.Sdk.Metadata;

namespace QueueManager.Helper
{
    public class CrmHelper
    {
        private readonly IOrganizationService _service;
        /// <summary>
        /// Built from the same service in the constructor. Every LINQ query in this class reads
        /// through it, while creates, updates, deletes, associations and executed requests all use
        /// _service directly.
        /// </summary>
        private readonly ServiceContext _svcContext;

        public CrmHelper(IOrganizationService service)
        {
            _service = service;
            _svcContext = new ServiceContext(service);
        }

        public SystemUser GetSystemUser(Guid userId)
        {
            SystemUser objSystemUser;
            try
            {
                // FirstOrDefault yields null when no user has this id. The catch rethrows
                // unchanged, so faults reach the caller as they are.
                objSystemUser =
                    (from s in _svcContext.SystemUserSet
                        where s.Id == userId
                        select s).FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }

            return objSystemUser;
        }

        public Queue GetQueue(Guid queueId)
        {
            Queue objQueue;
            try
            {
                // Returns null when no queue matches. Faults pass through untouched.
                objQueue = (from queue in _svcContext.QueueSet where queue.QueueId == queueId select queue).FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }

            return objQueue;
        }

        public List<Queue> GetQueues(EntityReference ownerId, int queueTypeCode)
        {
            List<Queue> objQueues;
            try
            {
                // Matches both the owner id and the queue type code. When nothing matches, the
                // result is an empty list, not null.
                objQueues = (from q in _svcContext.QueueSet
                    where q.OwnerId.Id == ownerId.Id && q.QueueTypeCode.Value == queueTypeCode select q).ToList();
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }

            return objQueues;
        }

        public List<QueueItem> GetQueueItems(Queue queue, bool removeRepliesFromQueue)
        {
            List<QueueItem> qiList;
            try
            {
                // With removeRepliesFromQueue false, the queue items are inner-joined to EmailSet
                // on object id equals activity id. Only items whose e-mail has no regarding record
                // are kept, so e-mails already linked to a record stay on the queue but are left
                // out of the list. With true, every item on the queue with the same object type
                // code is returned, linked or not.
                if (!removeRepliesFromQueue)
                {
                    qiList = (from q in _svcContext.QueueItemSet
                        join e in _svcContext.EmailSet on q.ObjectId.Id equals e.ActivityId.Value
                        where
                            q.QueueId.Id == queue.Id
                            && q.ObjectTypeCode.Value == 4202
                            && e.RegardingObjectId == null
                        select q).ToList();
                }
                else
                {
                    qiList =
                        (from q in _svcContext.QueueItemSet
                            where q.QueueId.Id == queue.Id
                                  && q.ObjectTypeCode.Value == 4202
                            select q).ToList();
                }

                // Logging runs only after the query has succeeded, so a failed query logs nothing
                // here before the fault is rethrown.
                LogHelper.Output("Querying queue '{0}'...", queue.Name);
                LogHelper.Output("Found {0} e-mail on queue.", qiList.Count.ToString());
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }

            return qiList;
        }

        public List<QueueItem> GetQueueItems(Guid queueId, string queueName, DateTime before)
        {
            List<QueueItem> qiList;
            try
            {
                // Keeps only items entered strictly before the cutoff. An item entered exactly at
                // before is excluded. Unlike the other overload, this one applies no
                // regarding-record filter.
                qiList = (from qi in _svcContext.QueueItemSet
                    where qi.QueueId.Id == queueId &&
                          qi.ObjectTypeCode.Value == 4202 &&
                          qi.EnteredOn.Value < before
                    select qi).ToList();

                LogHelper.Output("Querying queue '{0}'...", queueName);
                LogHelper.Output("Found {0} e-mail on queue.", qiList.Count.ToString());
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }

            return qiList;
        }

        public void DeleteQueueItem(QueueItem queueItem)
        {
            // Deletes only the queue item record by its own id. The e-mail it points to is a
            // separate record and is not touched.
            _service.Delete("queueitem", queueItem.Id);
        }

        public Email GetEmail(Guid emailId, string title)
        {
            Email objEmail;
            try
            {
                // Any exception, not only a service fault, is logged and turned into null. A
                // caller therefore cannot tell a missing e-mail from a failed query.
                LogHelper.Output("Retrieving e-mail '{0}'...", title);

                objEmail =
                    (from e in _svcContext.EmailSet
                        where e.Id == emailId
                        select e).FirstOrDefault();
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error retrieving email from queue item.", ex, LogHelper.LogType.Exception);
                objEmail = null;
            }

            return objEmail;
        }

        public Email GetEmail(string trackingtoken)
        {
            try
            {
                // Returns the first e-mail carrying exactly this tracking token. It returns null
                // both when none matches and when the query throws.
                return _svcContext.EmailSet.FirstOrDefault(e => e.TrackingToken == trackingtoken);
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error retrieving email from queue item.", ex, LogHelper.LogType.Exception);
                return null;
            }
        }

        public List<Contact> GetContacts(string emailAddress)
        {
            try
            {
                // A contact matches when any of its three e-mail fields equals the address. Every
                // match is returned, so one address can yield several contacts. Faults are logged
                // and then rethrown.
                return
                    (from c in _svcContext.ContactSet
                        where
                            c.EMailAddress1 == emailAddress ||
                            c.EMailAddress2 == emailAddress ||
                            c.EMailAddress3 == emailAddress
                        select c).ToList();
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error retrieving contacts.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public List<Contact> GetContactsByDomain(string domain, int numberOfRowsToReturn)
        {
            try
            {
                // Take caps the number of rows the query asks for. The domain string is passed to
                // EndsWith exactly as given, and ResolveParentAccount calls this with a cap of 10.
                return (from c in _svcContext.ContactSet
                    where c.EMailAddress1.EndsWith(domain)
                          || c.EMailAddress2.EndsWith(domain)
                          || c.EMailAddress3.EndsWith(domain)
                    select c).Take(numberOfRowsToReturn).ToList();
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error retrieving contacts.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public Contact GetContact(Guid contactId)
        {
            try
            {
                // Returns null when no contact has this id.
                return (from c in _svcContext.ContactSet where c.Id == contactId select c).FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error retrieving contacts.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public Contact GetContactByEmail(string primaryEmailAddress)
        {
            try
            {
                // Unlike GetContacts, only the first e-mail field is compared. The first match is
                // returned, or null.
                return
                    (from c in _svcContext.ContactSet where c.EMailAddress1 == primaryEmailAddress select c).
                        FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error retrieving contacts.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public Contact GetContactByFullName(string fullName)
        {
            try
            {
                // Exact match on the full name. The query has no ordering, so when several
                // contacts share a name, which one comes back is not fixed.
                return
                    (from c in _svcContext.ContactSet
                        where c.FullName == fullName
                        select c).FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error retrieving contacts.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public Guid Create(Entity entity)
        {
            try
            {
                // Returns the id CRM assigns to the new record. SendCrmMail goes through this
                // wrapper to create its e-mail, so a fault there is logged.
                return _service.Create(entity);
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error creating entity.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public void Update(Entity entity)
        {
            try
            {
                _service.Update(entity);
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error creating entity.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        /// <summary>
        /// Whatever the id refers to, it is deleted as a queueitem record. This gives the same
        /// effect as DeleteQueueItem, but from a bare id.
        /// </summary>
        public void Delete(Guid objectId)
        {
            try
            {
                _service.Delete("queueitem", objectId);
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }
        }

        public Incident GetCase(string ticketNumber)
        {
            try
            {
                // Looks the case up by its ticket number and returns the first match, or null.
                return (from i in _svcContext.IncidentSet where i.TicketNumber == ticketNumber select i).FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }
        }

        public Incident GetCase(Guid incidentId)
        {
            Incident incident;
            try
            {
                incident = (from i in _svcContext.IncidentSet where i.Id == incidentId select i).FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }

            return incident;
        }

        public Guid CreateCase(Incident incident)
        {
            try
            {
                return _service.Create(incident);
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error setting tracking token on email.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public Organization GetOrgInfo()
        {
            try
            {
                // Makes two round trips. WhoAmI returns the organization id of the connected user,
                // and that id then selects the organization record through the context.
                var whoAmIRequest = new WhoAmIRequest();
                var objWhoAmIRes = (WhoAmIResponse) _service.Execute(whoAmIRequest);

                return
                    (from o in _svcContext.OrganizationSet where o.Id == objWhoAmIRes.OrganizationId select o)
                        .FirstOrDefault();
            }
            catch (FaultException<OrganizationServiceFault>)
            {
                throw;
            }
        }

        public AttributeMetadata GetAttribute(string logicalName, string name)
        {
            try
            {
                // EntityFilters.All asks for the entity's full metadata, attributes included, in a
                // single request.
                var retrieveEntityRequest = new RetrieveEntityRequest
                {
                    EntityFilters = EntityFilters.All,
                    LogicalName = logicalName
                };

                var retrieveCrmSchemaResponse =
                    (RetrieveEntityResponse) _service.Execute(retrieveEntityRequest);
                AttributeMetadata[] attributes = retrieveCrmSchemaResponse.EntityMetadata.Attributes;

                // The logical name is compared without regard to case, so "EMailAddress1" finds
                // "emailaddress1". Returns null when the entity has no such attribute.
                return
                    attributes.FirstOrDefault(
                        attribute => attribute.LogicalName.ToLower() == name.ToLower());
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error retrieving contacts.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public void AddTrackingTokenToEmail(Email email, string token)
        {
            try
            {
                // The caller's e-mail object is changed in place. The whole entity is then sent to
                // Update, so any other attributes it holds are written along with the token.
                email.TrackingToken = token;
                _service.Update(email);
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error setting tracking token on email.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        public void AssociateEmailWithCase(Email email, Incident incident)
        {
            try
            {
                // Only incident.Id and email.Id are used, so both records must already exist in
                // CRM. This is why SendCrmMail sets email.Id after creating the record and before
                // calling this.
                var relatedEntities = new EntityReferenceCollection();
                relatedEntities.Add(new EntityReference("incident", incident.Id));

                var relationship = new Relationship("Incident_Emails");

                _service.Associate(Email.EntityLogicalName, email.Id, relationship, relatedEntities);
            }
            catch (FaultException<OrganizationServiceFault> fex)
            {
                LogHelper.Log("Error associating the email with the case.", fex, LogHelper.LogType.Exception);
                throw;
            }
        }

        /// <summary>
        /// Looks at up to ten contacts whose e-mail ends with the same domain as address. If every
        /// one of them that has a parent customer points at the same id, that id becomes the
        /// contact's parent account. The contact is changed only in memory and is returned whether
        /// or not it changed; the caller must save it.
        /// </summary>
        public Contact ResolveParentAccount(Contact contact, string address, string resolveMailTo,
            string resolveMailFrom)
        {
            // look for other contacts in CRM with the same domain e.g. *@mycompany.com
            var domain = "";
            var accountId = "";

            if (address.Split('@').Length == 2)
                domain = "%@" + address.Split('@')[1];
            else
                return contact;

            List<Contact> existingContacts = null;

            try
            {
                // Any failure of the lookup is logged and ends the resolution with the contact
                // left as it was.
                existingContacts = GetContactsByDomain(domain, 10);
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error retrieving contacts when resolving parent account.", ex,
                    LogHelper.LogType.Exception);

                return contact;
            }

            // Contacts without a parent are skipped, and the first parent id seen is remembered.
            // For example, parents X, none, X give X. Parents X then Y stop the loop at Y and
            // return the contact unchanged, without looking at the remaining contacts.
            foreach (var existingContact in existingContacts)
            {
                if (existingContact.ParentCustomerId != null)
                {
                    // no parent account found yet, so we just pick up the first...
                    if (accountId == "")
                        accountId = existingContact.ParentCustomerId.Id.ToString();
                    else
                    {
                        // already found a parent account.. are the values the same?
                        // if not, this aspect gets skipped.
                        if (accountId != existingContact.ParentCustomerId.Id.ToString())
                        {
                            // The notice mail is sent only when a recipient is configured. Send
                            // errors are logged and swallowed so they cannot turn the mismatch
                            // into an exception.
                            if (!string.IsNullOrEmpty(resolveMailTo))
                            {
                                try
                                {
                                    // The body lists the id of the first parent found and the
                                    // display name of the reference that differed from it.
                                    SendNetMail("CRM Queue Manager parent account matching (failed)",
                                        string.Format(
                                            "More than one account was found for contact '{0}'. Accounts found: {1}{2}{3}{4}",
                                            contact.EMailAddress1, Environment.NewLine + Environment.NewLine,
                                            accountId,
                                            Environment.NewLine, existingContact.ParentCustomerId.Name), resolveMailTo,
                                        "", resolveMailFrom, false);
                                }
                                catch (Exception ex)
                                {
                                    LogHelper.Log("Error sending resolve mail (1).", ex, LogHelper.LogType.Exception);
                                }
                            }

                            return contact;
                        }
                    }
                }
            }

            // An empty accountId means none of the matched contacts had a parent, so the contact
            // comes back unchanged.
            if (accountId != "")
            {
                // assume a global subscriber
                contact.ParentCustomerId = new EntityReference("account", new Guid(accountId));

                if (!string.IsNullOrEmpty(resolveMailTo))
                {
                    try
                    {
                        // The success notice follows the same rules as the mismatch notice: it is
                        // sent only with a recipient, and send errors are only logged.
                        SendNetMail("CRM Queue Manager parent account matching (success)",
                            string.Format(
                                "Automatically matched parent account for contact '{0} {1} ({2})'. Accounts is set to '{3}'.",
                                contact.FirstName, contact.LastName, contact.EMailAddress1, accountId), resolveMailTo,
                            "", resolveMailFrom, false);
                    }
                    catch (Exception ex)
                    {
                        LogHelper.Log("Error sending resolve mail (2).", ex, LogHelper.LogType.Exception);
                    }
                }
            }

            return contact;
        }

        public string GetPartFromEMail(string address, PartType typeToReturn)
        {
            var address2 = address.Trim();
            string strReturn = null;

            if (address2.IndexOf("@") < 0) return "";
            var strFirstName = address2.Substring(0, address2.IndexOf("@"));
            // Removes the local part and its '@', which for a normal address leaves the domain,
            // for example "acme.com".
            var strLastName = address2.Replace(strFirstName + "@", "");

            switch (typeToReturn)
            {
                case PartType.Fullname:
                    // IndexOf > 0 needs a dot after the first character. Only the first dot
                    // splits, so everything after it, further dots included, becomes the second
                    // name. Despite the variable names, the part before the dot is placed first in
                    // the result.
                    if (strFirstName.IndexOf(".") > 0)
                    {
                        strLastName = FormatProperCase(strFirstName.Substring(0, strFirstName.IndexOf(".")));
                        strFirstName = FormatProperCase(strFirstName.Substring(strFirstName.IndexOf(".") + 1,
                            strFirstName.Length - strFirstName.IndexOf(".") - 1));
                        strReturn = strLastName + " " + strFirstName;
                    }
                    else strReturn = FormatProperCase(strFirstName);

                    return strReturn.Trim();
                case PartType.FirstName:
                    if (strFirstName.IndexOf(".") > 0)
                        strReturn = FormatProperCase(strFirstName.Substring(0, strFirstName.IndexOf(".")));
                    else strReturn = "";

                    return strReturn.Trim();
                case PartType.LastName:
                    // With no dot, the whole local part is treated as the last name, so "jsmith"
                    // gives "Jsmith".
                    if (strFirstName.IndexOf(".") > 0)
                        strReturn = FormatProperCase(strFirstName.Substring(strFirstName.IndexOf(".") + 1,
                            strFirstName.Length - strFirstName.IndexOf(".") - 1));
                    else strReturn = FormatProperCase(strFirstName);

                    return strReturn.Trim();
                case PartType.CompanyName:
                    // Takes the domain up to its first dot, so "acme.co.uk" gives "Acme".
                    if (strLastName.IndexOf(".") > 0)
                        strReturn = FormatProperCase(strLastName.Substring(0, strLastName.IndexOf(".")));
                    else strReturn = FormatProperCase(strLastName);

                    return strReturn.Trim();
                case PartType.Url:
                    // Uses the whole domain unchanged, without proper casing.
                    return "http://www." + strLastName;
            }

            return "";
        }

        private string FormatProperCase(string stringToFormat)
        {
            // Lower-casing first matters because ToTitleCase leaves all-upper-case words alone.
            // With it, "JOHN" becomes "John". Casing follows the current thread's culture, so
            // results can differ between cultures.
            var textInfo = Thread.CurrentThread.CurrentCulture.TextInfo;
            return textInfo.ToTitleCase(stringToFormat.ToLower());
        }

        public string CleanHtml(string source)
        {
            try
            {
                // Line breaks are turned into spaces first, so the later '.*' block patterns can
                // match across what were line breaks. After this step, the only line breaks in the
                // output come from tags.
                var result = source.Replace("\r", " ");
                result = result.Replace("\n", " ");
                result = Regex.Replace(result, @"( )+", " ");
                // Opening and closing head tags, with attributes or stray spaces, are normalised
                // to bare <head> and </head>, so the next pattern can match them literally.
                result = Regex.Replace(result, @"<( )*head([^>])*>", "<head>", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(<( )*(/)( )*head( )*>)", "</head>", RegexOptions.IgnoreCase);
                // This match is greedy, so it removes everything from the first <head> to the last
                // </head>.
                result = Regex.Replace(result, "(<head>).*(</head>)", string.Empty, RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*script([^>])*>", "<script>", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(<( )*(/)( )*script( )*>)", "</script>", RegexOptions.IgnoreCase);
                // Lazy, so each script or style block goes on its own and the text between two
                // blocks stays.
                result = Regex.Replace(result, "(<script>).*?(</script>)", string.Empty, RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*style([^>])*>", "<style>", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(<( )*(/)( )*style( )*>)", "</style>", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, "(<style>).*?(</style>)", string.Empty, RegexOptions.IgnoreCase);
                // Each table cell becomes a tab. br and li become one break, and div, tr and p
                // become two breaks. Closing tags do not match these patterns and are removed by
                // the general tag pass below.
                result = Regex.Replace(result, @"<( )*td([^>])*>", "\t", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*br( )*>", "\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*li( )*>", "\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*div([^>])*>", "\r\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*tr([^>])*>", "\r\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"<( )*p([^>])*>", "\r\r", RegexOptions.IgnoreCase);
                // Every remaining tag is stripped. Because this runs before the entity
                // replacements, a decoded "&lt;b&gt;" survives as the text "<b>" instead of being
                // removed as a tag.
                result = Regex.Replace(result, @"<[^>]*>", string.Empty, RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&nbsp;", " ", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&bull;", " * ", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&lsaquo;", "<", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&rsaquo;", ">", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&trade;", "(tm)", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&frasl;", "/", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&lt;", "<", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&gt;", ">", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&copy;", "(c)", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"&reg;", "(r)", RegexOptions.IgnoreCase);
                // Runs after the named entities above, so &lt; and &gt; are already turned into <
                // and >; any other entity of two to six characters between & and ; is dropped.
                result = Regex.Replace(result, @"&(.{2,6});", string.Empty, RegexOptions.IgnoreCase);
                result = result.Replace("\n", "\r");
                // These passes remove spaces and tabs standing alone between breaks and tabs. For
                // example, "\r  \r" becomes "\r\r", and a line holding only tabs collapses to an
                // empty one.
                result = Regex.Replace(result, @"(\r)( )+(\r)", "\r\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(\t)( )+(\t)", "\t\t", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(\t)( )+(\r)", "\t\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(\r)( )+(\t)", "\r\t", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(\r)(\t)+(\r)", "\r\r", RegexOptions.IgnoreCase);
                result = Regex.Replace(result, @"(\r)(\t)+", "\r\t", RegexOptions.IgnoreCase);
                // Each Replace makes a single left-to-right pass. So "\r\r\r\r" becomes "\r\r",
                // not "\r": long runs of blank lines shrink but can remain. Doubled tabs and
                // spaces behave the same way.
                result = result.Replace("\r\r", "\r");
                result = result.Replace("\t\t", "\t");
                result = result.Replace("  ", " ");

                return result;
            }
            catch (Exception ex)
            {
                // On any exception the original input, HTML included, is returned. A null source
                // therefore comes back as null after a logged warning.
                LogHelper.Log("Error clearing HTML.", ex, LogHelper.LogType.Warning);
                return source;
            }
        }

        public NameStruct ResolveNames(string name)
        {
            var records = new NameStruct();
            // Quotes are removed before parsing. name must not be null, since nothing here catches
            // the resulting exception.
            name = name.Replace("\"", "").Replace("'", "");
            string firstName;

            // IndexOf > 0 requires text before the '<'. A bare "<address>" skips this branch and
            // falls through to address parsing.
            if (name.IndexOf("<") > 0)
            {
                firstName = name.Substring(0, name.IndexOf("<") - 1).Trim();

                if (firstName.Contains(" "))
                {
                    records.FirstName = firstName.Split(" ".ToCharArray())[0].Trim();
                    records.LastName = firstName.Split(" ".ToCharArray())[1].Trim();
                }
                else
                    records.FirstName = firstName;
            }

            if (string.IsNullOrEmpty(records.FirstName))
            {
                // The brackets around a bare address are trimmed before it goes to GetPartFromEMail.
                records.FirstName = GetPartFromEMail(name.Trim(' ', '<', '>'), PartType.FirstName);
                records.LastName = GetPartFromEMail(name.Trim(' ', '<', '>'), PartType.LastName);
            }
            return records;
        }

        /// <summary>
        ///     Attempts to send an email to a specified address using standard .net MailMessage functionality.
        /// </summary>
        /// <param name="subject"></param>
        /// <param name="body"></param>
        /// <param name="sendTo"></param>
        /// <param name="sendToBcc"></param>
        /// <param name="sendFrom"></param>
        /// <param name="html"></param>
        public void SendNetMail(string subject, string body, string sendTo, string sendToBcc, string sendFrom,
            bool html)
        {
            // The MailMessage constructor parses both addresses and throws when either is empty or
            // malformed. The parameterless SmtpClient takes its host and other settings from the
            // application configuration. Both objects are disposed when the send finishes.
            using (var message = new MailMessage(sendFrom, sendTo))
            using (var emailClient = new SmtpClient())
            {
                message.Body = body;
                message.Subject = subject;
                message.IsBodyHtml = html;

                if (!string.IsNullOrEmpty(sendToBcc))
                    message.Bcc.Add(sendToBcc);

                // SSL is switched on only for hosts whose name contains "gmail"; otherwise it
                // stays as configured.
                if (emailClient.Host.Contains("gmail"))
                    emailClient.EnableSsl = true;

                // Send failures propagate to the caller. ResolveParentAccount catches and logs
                // them.
                emailClient.Send(message);
            }
        }

        /// <summary>
        /// Creates the e-mail record first, because SendEmailRequest works on an existing e-mail
        /// id. It then asks CRM for a tracking token and sends the e-mail with that token. The
        /// regarding case is set only when objCase is given.
        /// </summary>
        public void SendCrmMail(string subject, string body, IncomingEntity sendTo, Guid sendFromId, string fromType,
            Incident objCase)
        {
            var msg = new Email();

            var fromParty = new ActivityParty();
            var toParty = new ActivityParty();
            var req = new GetTrackingTokenEmailRequest();
            var crmSendEmailRequest = new SendEmailRequest();

            msg.Subject = subject;
            msg.Description = body;

            fromParty.PartyId = new EntityReference(fromType, sendFromId);
            toParty.PartyId = new EntityReference(sendTo.EntityLogicalName, sendTo.Id);

            msg.From = new[] {fromParty};
            msg.To = new[] {toParty};

            if (objCase != null)
                msg.RegardingObjectId = new EntityReference("incident", (Guid) objCase.IncidentId);

            var emailId = Create(msg);

            req.Subject = subject;

            // The token request carries only the subject. The returned token is passed on with the
            // send.
            var resp = (GetTrackingTokenEmailResponse) _service.Execute(req);

            crmSendEmailRequest.EmailId = emailId;
            crmSendEmailRequest.IssueSend = true;
            crmSendEmailRequest.TrackingToken = resp.TrackingToken;

            _service.Execute(crmSendEmailRequest);
        }

        /// <summary>
        /// Builds an e-mail owned by the case's owner, with an optional contact in Bcc. It is
        /// linked to the case through the Incident_Emails relationship, not through a regarding
        /// field, and is sent with an empty tracking token. incident must not be null, since its
        /// owner is read while the e-mail is built.
        /// </summary>
        public void SendCrmMail(string subject, string body, string fromEntityLogicalName, Guid fromId,
            string toEntityLogicalName, Guid toId, Guid? bccContactId,
            Incident incident)
        {
            var fromParty = new ActivityParty {PartyId = new EntityReference(fromEntityLogicalName, fromId)};
            var toParty = new ActivityParty {PartyId = new EntityReference(toEntityLogicalName, toId)};

            var email = new Email
            {
                To = new[] {toParty},
                From = new[] {fromParty},
                Subject = subject,
                Description = body,
                DirectionCode = true,
                OwnerId = incident.OwnerId
            };

            if (bccContactId != null)
            {
                var bccParty = new ActivityParty {PartyId = new EntityReference("contact", bccContactId.Value)};
                email.Bcc = new[] {bccParty};
            }

            // Calls the service directly, so a fault here is not logged by the Create wrapper.
            var emailId = _service.Create(email);
            // AssociateEmailWithCase reads email.Id, so the new id must be copied onto the local
            // object before that call.
            email.Id = emailId;

            AssociateEmailWithCase(email, incident);

            var sendEmailRequest = new SendEmailRequest
            {
                EmailId = emailId,
                TrackingToken = "",
                IssueSend = true
            };

            _service.Execute(sendEmailRequest);
        }

        public void RouteEMail(Email email, Guid sourceQueueId, Guid destinationQueueId)
        {
            // Moves the e-mail from the source queue to the destination queue. Only the e-mail's
            // id is read from the object passed in.
            var request = new AddToQueueRequest
            {
                SourceQueueId = sourceQueueId,
                Target = new EntityReference("email", email.Id),
                DestinationQueueId = destinationQueueId
            };

            _service.Execute(request);
        }
    }
}
