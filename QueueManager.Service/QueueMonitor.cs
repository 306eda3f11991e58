/*
 * Polls a CRM queue and turns incoming emails into cases. ProcessQueue opens an organization
 * connection and lists the queue's items. For each email it first runs ContinueProcessEmail, which
 * drops the email, reroutes it or attaches it to an existing case by ticket number. It then
 * resolves the sender with GetIncomingEntity and either creates a case, sends a verification mail
 * or creates a contact first. CreateCase builds the incident, adds attribute definitions from the
 * settings, links the email and sends the templated mails that ParseCaseMail fills in, while
 * ProcessTempQueue separately clears aged items from the holding queue that rerouted emails are
 * moved to.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text.RegularExpressions;
using Microsoft.Crm.Sdk.Samples;
using Microsoft.Xrm.Sdk;
using Config;
using QueueManager.Helper;
using QueueManager.Helper.Crm;
using QueueManager.Helper.vo;
using Entity = Microsoft.Xrm.Sdk.Entity;

namespace QueueManager.Service
{
    /// <summary>
    /// Keeps no connection between calls: each public method opens its own organization proxy or is
    /// handed one. The only fields are the two regular expressions, which are built on first use
    /// and kept for the life of the instance.
    /// </summary>
    public class QueueMonitor
    {
        /// <summary>
        /// Built on the first ticket lookup from the organization's case prefix and
        /// unique-specifier length, then reused for every later email this instance handles.
        /// </summary>
        private Regex _objTicketNumberRegEx;
        /// <summary>
        /// Matches {#attributename#} placeholders in mail templates; created on first use in
        /// ParseCaseMail.
        /// </summary>
        private Regex _objPlaceholderRegEx;

        /// <summary>
        /// Handles one run over one queue. A failure before the item loop ends the run through the
        /// outer catch with nothing processed, for example a bad connection configuration or a
        /// QueueId that new Guid cannot parse.
        /// </summary>
        public void ProcessQueue(QueueSetting queueSettings)
        {
            try
            {
                var csh = new CustomCrmServiceHelper();
                var configuration = csh.GetServerConfiguration();
                // The proxy is disposed when this block ends, so every CRM call of the run,
                // including those made by the methods called below, has to finish inside it.
                using (var serviceProxy = ServerConnection.GetOrganizationProxy(configuration))
                {
                    // Lets query results come back as the early-bound types used below, such as
                    // Queue, Email and Contact.
                    serviceProxy.EnableProxyTypes();
                    IOrganizationService service = serviceProxy;
                    var helper = new CrmHelper(service);

                    var queue = helper.GetQueue(new Guid(queueSettings.QueueId));
                    if (queue == null)
                    {
                        LogHelper.Log(
                            string.Format("Can't find queue specified in '{0}'.", queueSettings.Name), null,
                            LogHelper.LogType.Warning);
                        return;
                    }

                    // The reply-removal setting is passed to the query as well as being checked
                    // for each item in ContinueProcessEmail.
                    List<QueueItem> queueItems = helper.GetQueueItems(queue, queueSettings.RemoveRepliesFromQueue);

                    //retrieve all pending items in the specified queue
                    foreach (var item in queueItems)
                    {
                        try
                        {
                            LogHelper.Output(string.Empty, false);
                            // A null result is handled by ContinueProcessEmail, which then skips
                            // the item.
                            var email = helper.GetEmail(item.ObjectId.Id, item.Title);
                            // False means the item was already dealt with (removed, rerouted or
                            // attached to a case) or must be left alone, so nothing else happens
                            // to it in this run.
                            if (!ContinueProcessEmail(queueSettings, queue, service, email, item)) continue;

                            // Null means the sender cannot serve as a case customer. Such items,
                            // like those typed 'other', match none of the branches below and stay
                            // in the queue for the next run.
                            IncomingEntity entity = GetIncomingEntity(service, queueSettings, email);

                            if (entity != null)
                            {
                                // Only these three sender types create a case directly. The
                                // customer used is the CaseEntityId and CaseEntityType that
                                // GetIncomingEntity or SetCaseCustomer filled in.
                                if (entity.EntityLogicalName == "contact" ||
                                    entity.EntityLogicalName == "account" ||
                                    entity.EntityLogicalName == "systemuser")
                                {
                                    CreateCase(service, entity, email, queueSettings, queue);
                                    // CreateCase logs its own exceptions instead of throwing, so
                                    // this delete runs whether or not a case was created.
                                    helper.DeleteQueueItem(item);
                                }
                                else
                                {
                                    // GetIncomingEntity returns an entity with no logical name
                                    // when the sender had no CRM record and no contact matched the
                                    // address. Verification takes precedence over automatic
                                    // contact creation, and with neither enabled the email stays
                                    // in the queue.
                                    if (String.IsNullOrEmpty(entity.EntityLogicalName))
                                    {
                                        if (queueSettings.SendVerificationMail)
                                        {
                                            LogHelper.Output("Sending verification e-mail...");
                                            //move incoming mail to temp queue until verification of sender
                                            helper.RouteEMail(email, new Guid(queueSettings.QueueId), new Guid(queueSettings.TempQueueId));
                                            // The same token is put on the email below and into
                                            // the verification link, so both carry one value.
                                            var token = CreateVerificationToken();

                                            //attache case tracking number to incoming mail, that will be filled on after verification
                                            helper.AddTrackingTokenToEmail(email, token);
                                      
                                            // The link carries the token and both queue ids in
                                            // lower case: the temp queue as 's' and the main queue
                                            // as 't'.
                                            string url = string.Format("{0}?key={1}&s={2}&t={3}", 
                                                queueSettings.VerificationMailUrl, token, queueSettings.TempQueueId.ToLower(), queueSettings.QueueId.ToLower());

                                            SystemUser user = helper.GetSystemUser(queue.OwnerId.Id);
                                            // A '*' setting means the queue owner's internal
                                            // address is used as the sender.
                                            string from = queueSettings.VerificationMailFrom == "*"
                                                ? user.InternalEMailAddress
                                                : queueSettings.VerificationMailFrom;

                                            // The template file is read again for each
                                            // verification mail. Its {url} placeholder receives
                                            // the link, and the mail goes to the first From
                                            // address with the configured Bcc.
                                            helper.SendNetMail(
                                                queueSettings.VerificationMailSubject,
                                                File.ReadAllText(queueSettings.VerificationMailTemplate).Replace("{url}", url),
                                                email.From.First().AddressUsed, queueSettings.VerificationMailBcc, from,
                                                queueSettings.VerificationMailUseHtml);

                                            LogHelper.Output("Verification e-mail sent.");
                                        }
                                        else if (queueSettings.CreateContact)
                                        {
                                            LogHelper.Output("Automatically creating contact...");
                                            var objContact = new Contact();
                                            // Name parts come from the email's submitted-by text,
                                            // or from the sender address when that text is empty.
                                            var name = helper.ResolveNames(String.IsNullOrEmpty(email.SubmittedBy)
                                                ? email.From.First().AddressUsed
                                                : email.SubmittedBy);
                                            objContact.FirstName = name.FirstName;
                                            objContact.LastName = name.LastName;
                                            objContact.EMailAddress1 = email.From.First().AddressUsed;

                                            // Lets the helper set the new contact's parent from
                                            // its address before the contact is saved; the notify
                                            // address and sender settings are passed through.
                                            if (queueSettings.ResolveParent)
                                            {
                                                helper.ResolveParentAccount(objContact, email.From.First().AddressUsed,
                                                    queueSettings.ResolveParentNotify,
                                                    queueSettings.ResolveParentFrom);
                                            }

                                            Guid contactId = helper.Create(objContact);

                                            LogHelper.Output("Contact '{0}' created.", name.FirstName + " " + name.LastName);

                                            //Attach new contact to case instead of email
                                            entity = new IncomingEntity
                                                         {
                                                             FirstName = objContact.FirstName,
                                                             LastName = objContact.LastName,
                                                             Id = contactId,
                                                             EntityLogicalName = "contact"
                                                         };

                                            // Unlike in GetIncomingEntity, a contact created here
                                            // never blocks case creation. If SetCaseCustomer
                                            // returns false for lack of a parent account, the new
                                            // contact itself becomes the case customer.
                                            if (!SetCaseCustomer(objContact, entity, queueSettings))
                                            {
                                                entity.CaseEntityId = contactId; //Set case customer to contact
                                                entity.CaseEntityType = "contact";
                                            }

                                            CreateCase(service, entity, email, queueSettings, queue);

                                            // As above, this runs after CreateCase whatever its
                                            // outcome.
                                            helper.DeleteQueueItem(item);
                                        }
                                    }
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            // One failing item is logged and left where it is; the items after it
                            // are still processed.
                            LogHelper.Log(string.Format("Could not process queue item '{0}'.", item.Title), ex,
                                LogHelper.LogType.Error);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // Only failures outside the per-item loop reach here, since each item has its own
                // catch.
                LogHelper.Log("Unhandled exception occurred in ProcessQueue", ex, LogHelper.LogType.Error);
            }
        }

        /// <summary>
        /// Returns an 18-digit decimal string made from 8 cryptographically random bytes. The
        /// 64-bit value is reduced modulo 10^18 and left-padded with zeros, so a value of 42
        /// becomes '000000000000000042' and a value of 10^18 + 7 becomes '000000000000000007'.
        /// </summary>
        private static string CreateVerificationToken()
        {
            var bytes = new byte[8];
            using (var rng = new RNGCryptoServiceProvider())
            {
                rng.GetBytes(bytes);
            }
            var value = BitConverter.ToUInt64(bytes, 0) % 1000000000000000000UL;
            return value.ToString("D18", CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Resolves the email's first From party into the record a case should be filed for; later
        /// From parties are never examined. Returns null when the sender is a contact that
        /// SetCaseCustomer rejects or that cannot be read. Returns an entity typed 'other' for
        /// sender types that cannot own a case, and one with no logical name when an unlinked
        /// address matches no contact.
        /// </summary>
        private static IncomingEntity GetIncomingEntity(IOrganizationService service, QueueSetting queueSettings, Email email)
        {
            IncomingEntity entity = null;
            var helper = new CrmHelper(service);

            // A null PartyId means CRM did not link the sender address to a record, so contacts
            // are looked up by the raw address instead.
            if (email.From.First().PartyId == null)
            {
                LogHelper.Output("No contact found. Trying to match using alternative e-mail address.");
                entity = new IncomingEntity();
                List<Contact> colContact = helper.GetContacts(email.From.First().AddressUsed);
                if (colContact != null && colContact.Count > 0)
                {
                    LogHelper.Output("Found contact.");

                    //Found multiple contacts. Just use the first one and hope for the best. If no account is found for the first - no case is created.
                    Contact contact = colContact[0];
                    entity.FirstName = contact.FirstName;
                    entity.LastName = contact.LastName;
                    if (contact.ContactId.HasValue) entity.Id = contact.ContactId.Value;
                    // Id and EntityLogicalName are set before SetCaseCustomer is called because
                    // that method copies them into the case customer.
                    entity.EntityLogicalName = "contact";

                    // As for a resolved contact, a failed SetCaseCustomer returns null, so the
                    // caller skips the email and leaves it in the queue.
                    if (!SetCaseCustomer(contact, entity, queueSettings))
                    {
                        LogHelper.Log(
                            string.Format("Customer with e-mail address '{0}' is missing a parent account and no case will be created for the incoming e-mail.", 
                            email.From.First().AddressUsed), null, LogHelper.LogType.Warning);
                        entity = null;
                    }

                    // The duplicate warning is logged even when the first contact was rejected
                    // above.
                    if(colContact.Count > 1)
                        LogHelper.Log(
                        string.Format("Duplicates detected. More than one contact was found with the e-mail address {0}. The first one was used.",
                        email.From.First().AddressUsed), null, LogHelper.LogType.Warning);
                }
            }
            else
            {
                if (email.From.First().PartyId.LogicalName == "contact")
                {
                    LogHelper.Output("Retrieving contact...");
                    // If GetContact throws, entity is still null when the catch logs the error, so
                    // the email is skipped and stays in the queue.
                    try
                    {
                        Contact contact = helper.GetContact(email.From.First().PartyId.Id);
                        entity = new IncomingEntity
                                     {
                                         FirstName = contact.FirstName,
                                         LastName = contact.LastName,
                                         Id = email.From.First().PartyId.Id,
                                         EntityLogicalName = "contact"
                                     };

                        if (!SetCaseCustomer(contact, entity, queueSettings))
                        {
                            LogHelper.Log(
                            string.Format("Customer with e-mail address '{0}' is missing a parent account and no case will be created for the incoming e-mail.",
                            email.From.First().AddressUsed), null, LogHelper.LogType.Warning);
                            
                            entity = null;
                        }
                    }
                    catch (Exception ex)
                    {
                        LogHelper.Log(string.Format("Could not retrieve contact related to e-mail '{0}'.", email.Subject), ex,
                                      LogHelper.LogType.Error);
                    }
                }
                else if (email.From.First().PartyId.LogicalName == "account")
                {
                    LogHelper.Output("Retrieving account...");
                    // The account itself becomes the case customer. Names for the templates come
                    // from the email's submitted-by text, not from the account record.
                    NameStruct name = helper.ResolveNames(email.SubmittedBy);
                    entity = new IncomingEntity
                                 {
                                     FirstName = name.FirstName,
                                     LastName = name.LastName,
                                     Id = email.From.First().PartyId.Id,
                                     EntityLogicalName = "account"
                                 };
                    entity.CaseEntityId = entity.Id;
                    entity.CaseEntityType = entity.EntityLogicalName;
                }
                else if (email.From.First().PartyId.LogicalName == "systemuser")
                {
                    // When a contact shares the internal user's address, Id and type stay those of
                    // the user so that ProcessQueue accepts the entity, while the case customer
                    // becomes that contact.
                    LogHelper.Output("e-mail is sent by an internal user. Attempting to retrieve a contact...");
                    //See if we have a contact 
                    var colContact = helper.GetContacts(email.From.First().AddressUsed);
                    if (colContact != null && colContact.Count > 0)
                    {
                        LogHelper.Output("Found contact. Will create case for this contact instead.");

                        //Found multiple contacts. Just use the first one and hope for the best. If no account is found for the first - no case is created. 
                        Contact contact = colContact[0];
                        entity = new IncomingEntity();
                        entity.FirstName = contact.FirstName;
                        entity.LastName = contact.LastName;
                        // The user's id is kept here, so a CRM case mail in SendCaseMail is
                        // addressed to this user and not to the contact.
                        entity.Id = email.From.First().PartyId.Id;
                        entity.EntityLogicalName = "systemuser";
                        entity.CaseEntityId = contact.ContactId.Value;
                        entity.CaseEntityType = "contact";
                    }
                    else
                    {
                        // 'other' makes ProcessQueue leave the email in the queue without creating
                        // a case.
                        entity = new IncomingEntity();
                        entity.EntityLogicalName = "other";
                    }
                }
                else
                {
                    entity = new IncomingEntity();
                    entity.EntityLogicalName = "other";
                    LogHelper.Output(
                        "Can't create case for sender type '{0}'.", 
                        email.From.First().PartyId.LogicalName);
                }
            }

            return entity;
        }

        /// <summary>
        /// Checks for exclusions. Like reply to emails, no senders or recipients or ignore list.
        /// </summary>
        /// <returns>
        /// True if we can continue with the email. If the function returns false, the email should not 
        /// continue further in the queue validation routine.
        /// </returns>
        private bool ContinueProcessEmail(QueueSetting queueSettings, Queue queue, IOrganizationService service, Email email, QueueItem item)
        {
            //Null emails can exist when the user fetches the item before crm has a chance to load the objects
            if (email == null) return false;  

            // The checks below run in a fixed order and the first that applies decides: ignore
            // list, ticket-number match, reply removal, then the 'to' field check.
            var helper = new CrmHelper(service);

            if (ContainsWordsToIgnore(email, queueSettings))
            {
                // Without MoveIgnored an ignored email stays in the main queue and is tested again
                // on every run.
                if (queueSettings.MoveIgnored)
                    helper.RouteEMail(email, new Guid(queueSettings.QueueId), new Guid(queueSettings.TempQueueId));

                return false;
            }

            // Ticket matching runs only for emails that do not yet regard a record, and it runs
            // before reply removal. A new email quoting an existing case's ticket number is
            // therefore attached to that case and its queue item removed, instead of starting a
            // new case.
            if (queueSettings.MatchCaseTicketNumber && email.RegardingObjectId == null)
            {
                Incident incident = GetMatchingCase(service, queueSettings, email);
                if (incident != null)
                {
                    helper.AssociateEmailWithCase(email, incident);
                    helper.DeleteQueueItem(item);
                    return false;
                }
            }

            // Any email that already regards a record counts as a reply here, including ones
            // linked to a case by the ticket match above.
            if (queueSettings.RemoveRepliesFromQueue && email.RegardingObjectId != null)
            {
                LogHelper.Output("Email identified as reply, removing it.");
                helper.DeleteQueueItem(item);
                return false;
            }

            /*the queue email address may not always be filled in e.g. one-to-many queues*/
            if (queueSettings.AllowOnlyTo && !string.IsNullOrEmpty(queue.EMailAddress))
            {
                // Only To recipients are compared, so a mail that reached the queue by Cc is
                // rerouted to the temp queue.
                if (!IsSendToUs(email, queue))
                {
                    LogHelper.Output("We are not in the 'to' field, ignoring e-mail.");
                    helper.RouteEMail(email, new Guid(queueSettings.QueueId), new Guid(queueSettings.TempQueueId));
                    // The sender notice is sent after the reroute, and NotifySender logs its own
                    // failures, so a failed notice does not undo the reroute.
                    if (queueSettings.AllowOnlyToReply) NotifySender(service, email, queue, queueSettings);
                    return false;
                }
            }

            return true;
        }

        /// <summary>
        /// Tells the sender that the mail was not addressed to the queue, using a template whose
        /// {queueaddress} and {subject} placeholders are filled in. Any error, including a missing
        /// template file, is logged and not rethrown.
        /// </summary>
        private static void NotifySender(IOrganizationService service, Email email, Queue queue, QueueSetting queueSettings)
        {
            try
            {
                var helper = new CrmHelper(service);
                helper.SendNetMail(queueSettings.AllowOnlyToSubject,
                    File.ReadAllText(queueSettings.AllowOnlyToTemplate).Replace("{queueaddress}", queue.EMailAddress).Replace("{subject}", email.Subject),
                    email.From.First().AddressUsed, queueSettings.AllowOnlyToNotify, queueSettings.AllowOnlyToFrom,
                    queueSettings.AllowOnlyToUseHtml);
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error sending 'AllowOnlyTo' mail.", ex, LogHelper.LogType.Error);
            }
        }

        /// <summary>
        /// Returns the case whose ticket number appears in the email, or null when none is found;
        /// an empty string from GetTicketNumber means no match.
        /// </summary>
        private Incident GetMatchingCase(IOrganizationService service, QueueSetting queueSettings, Email email)
        {
            var strTicketNumber = GetTicketNumber(service, queueSettings, email);

            if (strTicketNumber != "")
            {
                var helper = new CrmHelper(service);
                return helper.GetCase(strTicketNumber);
            }
            return null;
        }

        /// <summary>
        /// Searches the subject first and the body second and returns the text of the first match.
        /// With case prefix 'CAS' and a specifier length of 6, the pattern becomes
        /// \bCAS\b-\d+-\b\w{6}\b, which matches 'CAS-01234-ABC123' in any letter case.
        /// </summary>
        private string GetTicketNumber(IOrganizationService service, QueueSetting queueSettings, Email email)
        {
            // If building the pattern fails, _objTicketNumberRegEx stays null. The IsMatch call
            // below then throws, that is logged, and no ticket number is returned. Construction is
            // tried again on the next email.
            if (_objTicketNumberRegEx == null)
            {
                try
                {
                    var helper = new CrmHelper(service);
                    Organization objOrg = helper.GetOrgInfo();
                    _objTicketNumberRegEx = new Regex(@"\b(0)\b-\d+-\b\w{(1)}\b".Replace("(0)", objOrg.CasePrefix).Replace("(1)", objOrg.UniqueSpecifierLength.Value.ToString()), RegexOptions.IgnoreCase);
                }
                catch (Exception ex)
                {
                    LogHelper.Log("Error constructing regexp.", ex, LogHelper.LogType.Error);
                }
            }

            try
            {
                // MatchCaseTicketNumber is checked again here, so an empty string is returned
                // whenever that setting is off.
                if (queueSettings.MatchCaseTicketNumber && _objTicketNumberRegEx.IsMatch(email.Subject))
                    return _objTicketNumberRegEx.Match(email.Subject).Value;

                if (queueSettings.MatchCaseTicketNumber && _objTicketNumberRegEx.IsMatch(email.Description))
                    return _objTicketNumberRegEx.Match(email.Description).Value;
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error fetching case by subject.", ex, LogHelper.LogType.Error);
            }

            return "";
        }

        /// <summary>
        /// Splits IgnoreList on ';' and returns true when any non-blank entry occurs in the
        /// subject, ignoring case. Entries are not trimmed, so 'spam; offer' tests ' offer' with
        /// its leading space. An empty list or empty subject never matches, and the body is never
        /// checked.
        /// </summary>
        private static bool ContainsWordsToIgnore(Email email, QueueSetting queueSettings)
        {
            if (string.IsNullOrEmpty(queueSettings.IgnoreList)) return false;
            if (string.IsNullOrEmpty(email.Subject)) return false;

            foreach (string strText in queueSettings.IgnoreList.Split(';'))
                if (email.Subject.ToLower().Contains(strText.ToLower()) && strText.Trim() != "")
                    return true;

            return false;
        }

        /// <summary>
        /// Compares each To address with the queue address, ignoring case, and returns true if any
        /// one is exactly equal.
        /// </summary>
        private static bool IsSendToUs(Email email, Queue queue)
        {
            return email.To.Any(objParty => objParty.AddressUsed.ToLower() == queue.EMailAddress.ToLower());
        }

        /// <summary>
        /// Builds and saves the incident for a resolved sender, then attaches the email and sends
        /// the optional mails. The customer comes from entity.CaseEntityId and CaseEntityType, so
        /// those must already be set, and the owner is copied from the queue's owner. Every error,
        /// including one thrown while sending mail, is logged here and not rethrown.
        /// </summary>
        private void CreateCase(IOrganizationService service, IncomingEntity entity, Email email, QueueSetting queueSettings, Queue queue)
        {
            try
            {
                var helper = new CrmHelper(service);
                var objCase = new Incident();

                LogHelper.Output("Creating case...");

                objCase.Title = email.Subject;
                objCase.CaseOriginCode = new OptionSetValue((int)IncidentOriginCode.Email);
                objCase.CustomerId = new EntityReference(entity.CaseEntityType, entity.CaseEntityId);
                objCase.OwnerId = new EntityReference(queue.OwnerId.LogicalName, queue.OwnerId.Id);
                // ResponsibleContactId is set only when the case customer is a contact, never for
                // an account customer.
                if (queueSettings.SetResponsibleContact && entity.CaseEntityType == "contact")
                    objCase.ResponsibleContactId = new EntityReference(entity.CaseEntityType, entity.CaseEntityId);
                
                if (queueSettings.UpdateCaseDescription)
                {
                    objCase.Description = helper.CleanHtml(email.Description);
                    Microsoft.Xrm.Sdk.Metadata.AttributeMetadata objCaseDescription = helper.GetAttribute("incident", "description");

                    //Truncate description to max length if exceeded
                    if (objCase.Description.Length > ((Microsoft.Xrm.Sdk.Metadata.MemoAttributeMetadata)objCaseDescription).MaxLength.Value - 1)
                        objCase.Description = objCase.Description.Substring(0, ((Microsoft.Xrm.Sdk.Metadata.MemoAttributeMetadata)objCaseDescription).MaxLength.Value - 1);
                }
                
                // Runs after the fixed fields are set. A failure inside it only stops the
                // remaining definitions, and the case is still created.
                SetDynamicProperties(service, objCase, queueSettings);

                Guid caseId = helper.CreateCase(objCase);
                // The case is read back so that values the server assigns, such as TicketNumber
                // and IncidentId, are available to the log line and to ParseCaseMail.
                objCase = helper.GetCase(caseId);

                LogHelper.Output("Case {0} created.", objCase.TicketNumber);
                
                // The email is linked to the case before any mail is sent.
                helper.AssociateEmailWithCase(email, objCase);

                // The customer mail is sent first; if it throws, control jumps to the catch and
                // the notification below is not sent.
                if (queueSettings.SendCaseMail)
                    SendCaseMail(service, entity, email, queueSettings, queue, objCase);

                if (queueSettings.SendCaseNotification)
                    SendCaseNotification(service, entity, email, queueSettings, queue, objCase);
            }
            catch (Exception ex)
            {
                LogHelper.Log("Could not create case.", ex, LogHelper.LogType.Error);
            }
        }

        /// <summary>
        /// Sends the internal case notice. A '*' in CaseNotificationTo or CaseNotificationFrom
        /// stands for the queue owner's internal address. Subject and template both pass through
        /// ParseCaseMail, so they accept the same placeholders.
        /// </summary>
        private void SendCaseNotification(IOrganizationService service, IncomingEntity entity, Email email, 
            QueueSetting queueSettings, Queue queue, Incident incident)
        {
            var helper = new CrmHelper(service);

            LogHelper.Output("Sending notification...");

            string strSubject = ParseCaseMail(service, queueSettings.CaseNotificationSubject, incident, entity, email, queue);
            string strText = ParseCaseMail(service, File.ReadAllText(queueSettings.CaseNotificationTemplate), incident, entity, email, queue);
            SystemUser objUser = helper.GetSystemUser(queue.OwnerId.Id);

            helper.SendNetMail(strSubject, strText, queueSettings.CaseNotificationTo == "*" ? objUser.InternalEMailAddress : queueSettings.CaseNotificationTo, "", 
                queueSettings.CaseNotificationFrom == "*" ? objUser.InternalEMailAddress : queueSettings.CaseNotificationFrom,
                queueSettings.CaseNotificationUseHtml);

            LogHelper.Output("Notification sent.");
        }

        /// <summary>
        /// Sends a mail to the original sender notifying them of the created case.
        /// </summary>
        private void SendCaseMail(IOrganizationService service, IncomingEntity entity, Email email, 
            QueueSetting queueSettings, Queue queue, Incident incident)
        {
            // Exceptions from ParseCaseMail, the template read or the send are not caught here;
            // they reach the catch in CreateCase.
            LogHelper.Output("Replying sender...");

            var helper = new CrmHelper(service);

            string strSubject = ParseCaseMail(service, queueSettings.CaseMailSubject, incident, entity, email, queue);
            string strText = ParseCaseMail(service, File.ReadAllText(queueSettings.CaseMailTemplate), incident, entity, email, queue);

            // A CaseMailFrom containing '@' or '*' is a plain mail sender address, with '*'
            // meaning the queue owner's. Any other value must be a GUID string for a CRM record of
            // type CaseMailFromType, and new Guid throws if it is not.
            if((queueSettings.CaseMailFrom.Contains("@") || queueSettings.CaseMailFrom.Contains("*")))
            {
                SystemUser objUser = helper.GetSystemUser(queue.OwnerId.Id);
                helper.SendNetMail(strSubject, strText, email.From.First().AddressUsed, queueSettings.CaseMailNotify, queueSettings.CaseMailFrom == "*" 
                    ? objUser.InternalEMailAddress : queueSettings.CaseMailFrom, queueSettings.CaseMailUseHtml);
            }
            else
            {
                // The CRM mail goes to the resolved sender record (entity.EntityLogicalName and
                // entity.Id) and is passed the incident.
                helper.SendCrmMail(strSubject, strText, queueSettings.CaseMailFromType, new Guid(queueSettings.CaseMailFrom), 
                    entity.EntityLogicalName, entity.Id, null, incident);

                // A plain-mail copy goes to CaseMailNotify in addition to the CRM mail, only when
                // that setting is filled in.
                if(!string.IsNullOrEmpty(queueSettings.CaseMailNotify))
                {
                    SystemUser objUser = helper.GetSystemUser(queue.OwnerId.Id);
                    helper.SendNetMail(strSubject, strText, queueSettings.CaseMailNotify, null, queueSettings.VerificationMailFrom == "*"
                    ? objUser.InternalEMailAddress : queueSettings.VerificationMailFrom, queueSettings.CaseMailUseHtml);
                }
            }

            LogHelper.Output("e-mail sent.");
        }

        /// <summary>
        /// Adds case attributes from CaseAttributes, a '|'-separated list of name#value pairs,
        /// typing each value from the attribute's metadata. 'prioritycode#1|customfield#abc' adds
        /// OptionSetValue(1) if prioritycode is a picklist and the string 'abc' if customfield is
        /// text. Numbers and dates are parsed with the current culture.
        /// </summary>
        private void SetDynamicProperties(IOrganizationService service, Entity objCase, QueueSetting queueSettings)
        {
            try
            {
                var helper = new CrmHelper(service);

                //Definition: attributename#value|attributename#value
                foreach (string strValue in queueSettings.CaseAttributes.Split('|'))
                {
                    // A blank segment, such as the empty one after a trailing '|', ends the whole
                    // method, so definitions after it are not applied.
                    if (strValue.Trim().Length == 0)
                        return;

                    string[] arrProperty = strValue.Split('#');
                    // An entry without exactly one '#' is logged and skipped, so a value that
                    // itself contains '#' is rejected as well.
                    if (arrProperty.Length != 2)
                    {
                        LogHelper.Log(string.Format("Dynamic property definition incorrect: {0}", strValue), null, LogHelper.LogType.Warning);
                        continue;
                    }

                    //Get the attribute and parse the attribute properly
                    Microsoft.Xrm.Sdk.Metadata.AttributeMetadata objAttribute = helper.GetAttribute("incident", arrProperty[0]);

                    // Attributes.Add throws if the name is already present, and the Parse calls
                    // throw on malformed text. Either failure ends the loop through the catch
                    // below, keeping the attributes already added.
                    switch (objAttribute.AttributeType.Value)
                    {
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.String: //7
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Memo: //14
                            objCase.Attributes.Add(arrProperty[0], arrProperty[1]);
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Integer: //5
                            objCase.Attributes.Add(arrProperty[0], int.Parse(arrProperty[1]));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Double: //4
                            objCase.Attributes.Add(arrProperty[0], double.Parse(arrProperty[1]));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Money: //3
                            objCase.Attributes.Add(arrProperty[0], new Money(decimal.Parse(arrProperty[1])));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.DateTime: //2
                            objCase.Attributes.Add(arrProperty[0], DateTime.Parse(arrProperty[1]));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Uniqueidentifier: //1
                            objCase.Attributes.Add(arrProperty[0], new Guid(arrProperty[1]));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Boolean: //0
                            objCase.Attributes.Add(arrProperty[0], Boolean.Parse(arrProperty[1]));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.State: //13
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Status: //12
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Picklist: //11
                            // State, Status and Picklist values are all option set values.
                            objCase.Attributes.Add(arrProperty[0], new OptionSetValue(int.Parse(arrProperty[1])));
                            break;
                        case Microsoft.Xrm.Sdk.Metadata.AttributeTypeCode.Lookup: //6
                            // The reference names the lookup's first target entity.
                            objCase.Attributes.Add(arrProperty[0], new EntityReference(
                                ((Microsoft.Xrm.Sdk.Metadata.LookupAttributeMetadata)objAttribute).Targets[0], new Guid(arrProperty[1])));
                            break;
                        // Other attribute types are logged and left unset.
                        default:
                            LogHelper.Log(string.Format("Dynamic property definition incorrect: {0}", strValue), null, LogHelper.LogType.Warning);
                            break;
                    }
                }
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error setting dynamic properties.", ex, LogHelper.LogType.Error);
            }
        }

        /// <summary>
        /// Sets case customer to contact or the contact's parent account, depending on queue settings
        /// </summary>
        /// <returns>False if no customer could be set (i.e. contact is missing a parent account and mapping to account is specified). True if customer can be copied.</returns>
        private static bool SetCaseCustomer(Contact contact, IncomingEntity objIncomingEnt, QueueSetting queueSettings)
        {
            // Reads objIncomingEnt.Id and EntityLogicalName, so callers must fill those in first.
            // Every path that returns true sets both CaseEntityId and CaseEntityType.
            if (queueSettings.MapCaseToAccount)  //Check if contact should be mapped to account
            {
                if (contact.ParentCustomerId != null)  //Contact has account - use the account for case customer
                {
                    // The parent's own logical name is copied, so the case customer has whatever
                    // record type the contact's parent customer has.
                    objIncomingEnt.CaseEntityId = contact.ParentCustomerId.Id;
                    objIncomingEnt.CaseEntityType = contact.ParentCustomerId.LogicalName;
                }
                else  //Contact has no account - check if contact should be used as case customer
                {
                    // ParentAccountMissing chooses between falling back to the contact and
                    // refusing the case.
                    if (queueSettings.ParentAccountMissing)
                    {
                        objIncomingEnt.CaseEntityId = objIncomingEnt.Id; //Set case customer to contact
                        objIncomingEnt.CaseEntityType = objIncomingEnt.EntityLogicalName;
                    }
                    else
                    {
                        return false; //No case should be created due to missing parent account
                    }
                }
            }
            else //No parent account mapping. Just set customer as sender.
            {
                objIncomingEnt.CaseEntityId = objIncomingEnt.Id;
                objIncomingEnt.CaseEntityType = objIncomingEnt.EntityLogicalName;
            }

            return true;
        }

        /// <summary>
        /// Checks the 'temp' queue for old emails and removes them, on a connection of its own
        /// </summary>
        public void ProcessTempQueue(QueueSetting queueSettings)
        {
            // Configuration and connection errors end the run here; errors inside the overload are
            // handled there.
            try
            {
                var csh = new CustomCrmServiceHelper();
                var configuration = csh.GetServerConfiguration();
                using (var serviceProxy = ServerConnection.GetOrganizationProxy(configuration))
                {
                    serviceProxy.EnableProxyTypes();
                    ProcessTempQueue(serviceProxy, queueSettings);
                }
            }
            catch (Exception ex)
            {
                LogHelper.Log("Unhandled exception occurred in ProcessTempQueue", ex, LogHelper.LogType.Error);
            }
        }

        /// <summary>
        /// Checks the 'temp' queue for old emails and removes them
        /// </summary>
        public void ProcessTempQueue(IOrganizationService service, QueueSetting queueSettings)
        {
            // A TempQueueAge below 1 turns the cleanup off.
            if (queueSettings.TempQueueAge < 1) return;
            LogHelper.Output("Querying temp queue for items to remove...");

            var helper = new CrmHelper(service);
            List<QueueItem> queueItems;

            try
            {
                //Items entered more than the defined age in hours ago
                var end = DateTime.UtcNow.AddHours(-queueSettings.TempQueueAge);

                // With TempQueueAge 24, a run at 12:00 UTC gives a cutoff of 12:00 UTC on the
                // previous day. If the query fails, the error is logged and the method returns, so
                // nothing is deleted in that run.
                queueItems = helper.GetQueueItems(new Guid(queueSettings.TempQueueId), queueSettings.TempQueueId, end);
            }
            catch (Exception ex)
            {
                LogHelper.Log("Error querying temp queue for removal.", ex, LogHelper.LogType.Error);
                return;
            }

            LogHelper.Output("Found {0} e-mail on queue.", queueItems.Count.ToString());

            // Each deletion has its own catch, so one failure does not stop the rest.
            foreach (var queueItem in queueItems)
            {
                try
                {
                    //Remove the queue item; the email itself stays in CRM
                    helper.Delete(queueItem.Id);
                }
                catch (Exception ex)
                {
                    LogHelper.Log("Unable to remove item from temp queue.", ex, LogHelper.LogType.Error);
                }
            }
        }


        /// <summary>
        /// Searches for CRM mail properties in a specified string and replaces them with the mapped attributes
        /// </summary>
        private string ParseCaseMail(IOrganizationService service, string strText, Incident incident, IncomingEntity entity, Email email, Queue queue)
        {
            // Fixed placeholders are replaced first, in the order listed, and then the
            // {#attribute#} ones. A null value from the case, the sender names or the email
            // replaces its placeholder with an empty string, since String.Replace treats a null
            // replacement that way. Errors are logged and rethrown, so the calling send method
            // stops.
            try
            {
                // {emailbodyhtml} is the cleaned body with each newline turned into <br/>, while
                // {date} and {time} use the local clock and the current culture's short formats.
                var helper = new CrmHelper(service);

                //Replace hard coded variables first
                string strParsed = strText
                    .Replace("{ticketnumber}", incident.TicketNumber)
                    .Replace("{title}", incident.Title)
                    .Replace("{firstname}", entity.FirstName)
                    .Replace("{lastname}", entity.LastName)
                    .Replace("{sender}", email.From.First().AddressUsed)
                    .Replace("{caseid}", incident.IncidentId.Value.ToString().ToLower())
                    .Replace("{queuename}", queue.Name)
                    .Replace("{emailbodytext}", helper.CleanHtml(email.Description))
                    .Replace("{emailbodyhtml}", helper.CleanHtml(email.Description).Replace("\n", "<br/>"))
                    .Replace("{date}", DateTime.Now.ToShortDateString())
                    .Replace("{time}", DateTime.Now.ToShortTimeString())
                    .Replace("{emailid}", email.ActivityId.Value.ToString().ToLower());

                
                //{#attributename#}
                if (_objPlaceholderRegEx == null) _objPlaceholderRegEx = new Regex(@"{#\S*#}", RegexOptions.IgnoreCase);
                // Matches are taken once from the text after the fixed placeholders are replaced.
                // A {#name#} placeholder is replaced only when the case holds that attribute;
                // otherwise it stays in the output as written. An option set shows its number, an
                // amount its value and a reference its name, or its id when it has none.
                foreach (Match strPlaceholder in _objPlaceholderRegEx.Matches(strParsed))
                {
                    // '{#prioritycode#}' gives the attribute name 'prioritycode'.
                    var strAttribute = strPlaceholder.Value.Replace("{#", "").Replace("#}", "");
                    if (incident.Attributes.ContainsKey(strAttribute))
                    {
                        object objValue = incident[strAttribute];
                        if (objValue is OptionSetValue) objValue = ((OptionSetValue)objValue).Value;
                        if (objValue is Money) objValue = ((Money)objValue).Value;
                        if (objValue is EntityReference) objValue = ((EntityReference)objValue).Name ?? ((EntityReference)objValue).Id.ToString();
                        // Values of other types are inserted with their own ToString, and every
                        // occurrence of the same placeholder is replaced at once.
                        strParsed = strParsed.Replace(strPlaceholder.Value, objValue.ToString());
                    }
                }

                return strParsed;
            }
            catch (Exception ex)
            {
                LogHelper.Log("Could not parse case mail.", ex, LogHelper.LogType.Error);
                throw;
            }
        }
    }

}
