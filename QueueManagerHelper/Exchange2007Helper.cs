/*
 * Wraps an Exchange Web Services proxy to read and manage mail in one mailbox. It finds unread or
 * sender-filtered messages in a folder located by display name, fetches their full properties and
 * attachments, marks items read or unread, and deletes items. It also finds an Inbox message by
 * sender and subject to read its sender name, Cc recipients or internet headers. Most public
 * methods call a private Build...Query method that only assembles proxy request objects, send that
 * request through the single client made in the constructor, and read the response messages. Once
 * findItem is set, GetFolderItems(folderName) reuses it instead of building a new query. The
 * lookup methods swallow exceptions and return empty results, while the others log and rethrow.
 */
using System;
using System.Net;
using System.Collections.Generic;
using Crm;
using Microsoft.Practices.EnterpriseLibrary.Logging;

namespace QueueManagerHelper
{
    /// <summary>
    /// One client per instance: every request uses the credentials and URL fixed at construction.
    /// The cached folder query in findItem lives as long as the instance.
    /// </summary>
    public class Exchange2007Helper
    {
        #region Attributes
        /// <summary>
        /// The client every call goes through. It is created once in the constructor and is also
        /// reached through the Service property as the same object.
        /// </summary>
        private CustomReader _service;
        /// <summary>
        /// Cached FindItem request shared by both GetFolderItems overloads. It starts null and the
        /// two-argument overload overwrites it on each call. The one-argument overload builds it
        /// only while it is still null, so after the first build, later calls on this instance
        /// reuse it whatever folderName they pass.
        /// </summary>
        private Exchange2007.FindItemType findItem;
        #endregion

        #region Properties
        /// <summary>
        /// Exposes _service typed as the generated ExchangeServiceBinding. GetFolderId calls
        /// FindFolder through it, while the other methods use _service directly and reach the same
        /// instance.
        /// </summary>
        private Exchange2007.ExchangeServiceBinding Service { get { return _service; } }
        #endregion

        #region Constructor
        /// <summary>
        /// Stores connection details on the client: a NetworkCredential built from username,
        /// password and domain, and url as the endpoint every later request is posted to.
        /// </summary>
        public Exchange2007Helper(string url, string domain, string username, string password)
        {
            // CustomReader is used wherever an ExchangeServiceBinding is expected, as the Service
            // property shows, so every service call in the class goes through this one instance.
            _service = new CustomReader();
            _service.Credentials = new NetworkCredential(username, password, domain);
            _service.Url = url;
        }
        #endregion

        #region Public Methods
        /// <summary>
        /// Fills two lists for messageId: file attachments with their content, and item attachments
        /// that wrap an embedded message. One GetItem call reads the attachment list. Each item
        /// attachment is fetched on its own inside the loop, and file attachment ids are collected
        /// for one batched GetAttachment call at the end. Both lists exist before any request, so
        /// the caller gets empty lists, not null, when GetItem reports an error code or the message
        /// has no attachments.
        /// </summary>
        public void GetAttachmentsInMessage(Exchange2007.ItemIdType messageId, out List<Exchange2007.FileAttachmentType> fileAttachments, out List<Exchange2007.ItemAttachmentType> itemAttachments)
        {
            // The runtime type name plus the method name prefixes each log line of this call, so
            // its Enter, Error and Exit entries can be matched in the log; every method here
            // repeats this pattern.
            string currentMethodName = this.GetType().ToString() + " GetAttachmentsInMessage: ";
            // Trace category at priority 3. The finally block writes the matching Exit entry on
            // every path, including early returns and rethrown exceptions.
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                fileAttachments = new List<Exchange2007.FileAttachmentType>();
                itemAttachments = new List<Exchange2007.ItemAttachmentType>();

                // create the request
                Exchange2007.GetItemType request = BuildGetAttachmentsInMessageQuery(messageId);

                // execute the query
                Exchange2007.GetItemResponseType response = _service.GetItem(request);

                // Only the first response message is read, since the request built above carries a
                // single item id.
                Exchange2007.ItemInfoResponseMessageType itemInfoResponseMessage = response.ResponseMessages.Items[0] as Exchange2007.ItemInfoResponseMessageType;
                // Any code other than NoError ends the method quietly with the two empty lists;
                // the failure is neither logged nor thrown here.
                if (itemInfoResponseMessage.ResponseCode != Exchange2007.ResponseCodeType.NoError)
                {
                    // some error happened
                    return;
                }

                // process the response
                Exchange2007.ItemType item = (Exchange2007.ItemType)itemInfoResponseMessage.Items.Items[0];
                // Null and zero-length Attachments both count as no attachments and return early
                // with empty lists, before any GetAttachment call.
                if (item.Attachments == null || item.Attachments.Length == 0)
                {
                    // there are no attachments
                    return;
                }

                // get the only file attachments
                List<Exchange2007.RequestAttachmentIdType> fileAttachmentIds = new List<Exchange2007.RequestAttachmentIdType>();
                // Splits attachments by type. A file attachment only contributes its id here, to
                // be fetched after the loop, while any other attachment is fetched at once in the
                // else branch. Example: two files and one embedded message take one GetItem, two
                // GetAttachment calls for the embedded message (GetOriginalMessage, then the fetch
                // below), and one GetAttachment shared by both files: four requests in all.
                for (int i = 0; i < item.Attachments.Length; i++)
                {
                    if (item.Attachments[i] is Exchange2007.FileAttachmentType)
                    {

                        Exchange2007.FileAttachmentType fileAttachment = item.Attachments[i] as Exchange2007.FileAttachmentType;
                        if (fileAttachment != null)
                        {
                            // A new request-side id is built from the id string, because
                            // GetAttachment takes RequestAttachmentIdType entries; only Id is
                            // copied.
                            Exchange2007.RequestAttachmentIdType rid = new Exchange2007.RequestAttachmentIdType();
                            rid.Id = fileAttachment.AttachmentId.Id;
                            fileAttachmentIds.Add(rid);
                        }
                    }
                    else
                    {
                        // get the item attachments so then search the original email which is needed to know from and to emails
                        Exchange2007.ItemAttachmentType itemAttachment = item.Attachments[i] as Exchange2007.ItemAttachmentType;
                         

                        // GetOriginalMessage fetches the attachment with MIME content and returns
                        // the embedded item only if it is a MessageType. Its result serves here
                        // only as a gate, so an attachment wrapping something other than a
                        // message, or one the server fails to return, is left out of
                        // itemAttachments.
                        Exchange2007.MessageType originalMessage = GetOriginalMessage(item.Attachments[i].AttachmentId);
                        
                        if (originalMessage != null)
                        {
                            // A second fetch with a default AttachmentShape, without MIME content,
                            // supplies the ItemAttachmentType that is actually added to the list.
                            Exchange2007.GetAttachmentType getRequest = new Exchange2007.GetAttachmentType();
                            getRequest.AttachmentShape = new Exchange2007.AttachmentResponseShapeType();
                            getRequest.AttachmentIds = new Exchange2007.RequestAttachmentIdType[] { itemAttachment.AttachmentId };
                            Exchange2007.GetAttachmentResponseType resp = _service.GetAttachment(getRequest);
                            // Failed response messages are skipped without logging; each
                            // successful one contributes its first attachment, cast to
                            // ItemAttachmentType.
                            foreach (Exchange2007.AttachmentInfoResponseMessageType r in resp.ResponseMessages.Items)
                            {
                                if (r.ResponseCode == Exchange2007.ResponseCodeType.NoError)
                                {
                                    itemAttachments.Add(r.Attachments[0] as Exchange2007.ItemAttachmentType);
                                }
                            }
                           
                        }
                    }
                }

                // With no file ids no batch request is sent; itemAttachments keeps whatever the
                // loop added.
                if (fileAttachmentIds.Count == 0)
                {
                    // there are no file attachments
                    return;
                }

                // request the file attachments to the server
                Exchange2007.GetAttachmentType newRequest = new Exchange2007.GetAttachmentType();
                newRequest.AttachmentShape = new Exchange2007.AttachmentResponseShapeType();
                // All file ids go into one request, and the loop below reads every response
                // message the server returns for it.
                newRequest.AttachmentIds = fileAttachmentIds.ToArray();

                Exchange2007.GetAttachmentResponseType newResponse = _service.GetAttachment(newRequest);
                
                foreach (Exchange2007.AttachmentInfoResponseMessageType r in newResponse.ResponseMessages.Items)
                {
                   
                    // Response messages other than NoError are dropped, so fileAttachments can end
                    // up shorter than fileAttachmentIds.
                    if (r.ResponseCode == Exchange2007.ResponseCodeType.NoError)
                    {
                        fileAttachments.Add(r.Attachments[0] as Exchange2007.FileAttachmentType);
                    }
                }
            }
            catch (Exception ex)
            {
                // Logged under Error at priority 5 with event id 999, then rethrown with a bare
                // throw so the original stack trace is kept; the builder and caller methods below
                // use the same pattern.
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                // Runs after both normal returns and rethrows, so each Enter entry has an Exit
                // entry.
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Builds a GetItem request for the single message messageId. It asks for the Default shape
        /// plus the item attachments field, which GetAttachmentsInMessage reads as item.Attachments
        /// to decide what to fetch.
        /// </summary>
        private Exchange2007.GetItemType BuildGetAttachmentsInMessageQuery(Exchange2007.ItemIdType messageId)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetAttachmentsInMessageQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Exchange2007.GetItemType request = new Exchange2007.GetItemType();
                request.ItemIds = new Exchange2007.BaseItemIdType[] { messageId };
                request.ItemShape = new Exchange2007.ItemResponseShapeType();
                request.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.Default;

                // AdditionalProperties requests the itemAttachments field path on top of the
                // Default shape.
                Exchange2007.PathToUnindexedFieldType p = new Exchange2007.PathToUnindexedFieldType();
                p.FieldURI = Exchange2007.UnindexedFieldURIType.itemAttachments;
               

                Exchange2007.PathToUnindexedFieldType pb = new Exchange2007.PathToUnindexedFieldType();
                pb.FieldURI = Exchange2007.UnindexedFieldURIType.itemAttachments;

                request.ItemShape.AdditionalProperties = new Exchange2007.BasePathToElementType[] { p, pb };

                return request;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Fetches one attachment with its MIME content and returns the embedded message. It
        /// returns null when the response has no messages, no successful message, or an embedded
        /// item that is not a MessageType. GetAttachmentsInMessage uses only the null check.
        /// </summary>
        private Exchange2007.MessageType GetOriginalMessage(Exchange2007.AttachmentIdType attachmentId)
        {
            string currentMethodName = this.GetType().ToString() + " GetOriginalMessage: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // create a request to retrieve the full message
                Exchange2007.GetAttachmentType request = new Exchange2007.GetAttachmentType();
                request.AttachmentShape = new Exchange2007.AttachmentResponseShapeType();
                // The proxy sends IncludeMimeContent only when IncludeMimeContentSpecified is also
                // true, so both are set.
                request.AttachmentShape.IncludeMimeContent = true;
                request.AttachmentShape.IncludeMimeContentSpecified = true;
                request.AttachmentIds = new Exchange2007.AttachmentIdType[] { attachmentId };
                // execute the request
                Exchange2007.GetAttachmentResponseType response = _service.GetAttachment(request);

                // A missing ResponseMessages or Items array yields null instead of an exception.
                if (response.ResponseMessages == null || response.ResponseMessages.Items == null)
                {
                    return null;
                }
                else
                {
                    // Stays null unless some response has ResponseClass Success.
                    Exchange2007.MessageType message = null;
                    foreach (Exchange2007.AttachmentInfoResponseMessageType m in response.ResponseMessages.Items)
                    {
                        // If several responses succeed, the last one wins. An attachment whose
                        // item is not a message gives null.
                        if (m.ResponseClass == Exchange2007.ResponseClassType.Success)
                        {

                            // Attachments[0] is read because the request names exactly one
                            // attachment.
                            Exchange2007.ItemAttachmentType attachment = m.Attachments[0] as Exchange2007.ItemAttachmentType;
                            // The as-cast yields null for an embedded item that is not a
                            // MessageType, which the caller treats the same as no original
                            // message.
                            message = attachment.Item as Exchange2007.MessageType;
                        }
                    }
                    return message;
                }

            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>Set to read|Set to unread</summary>
        /// <param name="itemId">item to modify</param>
        /// <param name="isRead">read|unread</param>
        public void SetItemReadStatus(Exchange2007.ItemIdType itemId, bool isRead)
        {
            // Only the read flag of itemId is changed; the MessageType built below exists to carry
            // the new value, not to stand for the stored message.
            string currentMethodName = this.GetType().ToString() + " SetItemReadStatus: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // set to read the message
                Exchange2007.MessageType message = new Exchange2007.MessageType();
                // Only IsRead is set on this container object; SetItemField pairs it with the
                // field path that names what to update.
                message.IsRead = isRead;
                // IsReadSpecified is the proxy flag that makes the boolean be sent. Without it,
                // IsRead would be left out of the SetItemField and the update would carry no
                // value.
                message.IsReadSpecified = true;

                Exchange2007.SetItemFieldType sifield = new Exchange2007.SetItemFieldType();
                // The path names messageIsRead. SetItemField takes that path in Item and the
                // object holding the new value in Item1.
                sifield.Item = new Exchange2007.PathToUnindexedFieldType();
                (sifield.Item as Exchange2007.PathToUnindexedFieldType).FieldURI = Exchange2007.UnindexedFieldURIType.messageIsRead;
                sifield.Item1 = message;

                // request
                Exchange2007.UpdateItemType request = new Exchange2007.UpdateItemType();
                // Holds exactly one ItemChange with one update, so the request touches nothing but
                // itemId's read flag.
                request.ItemChanges = new Exchange2007.ItemChangeType[1];
                // SaveOnly stores the change without sending anything; the disposition is sent
                // only because MessageDispositionSpecified is true.
                request.MessageDisposition = Exchange2007.MessageDispositionType.SaveOnly;
                request.MessageDispositionSpecified = true;

                Exchange2007.ItemChangeType itemChange = new Exchange2007.ItemChangeType();
                itemChange.Item = itemId;
                itemChange.Updates = new Exchange2007.ItemChangeDescriptionType[1];
                itemChange.Updates[0] = sifield;
                request.ItemChanges[0] = itemChange;

                // execute the request
                Exchange2007.UpdateItemResponseType response = _service.UpdateItem(request);

                // Only ResponseClass Error throws, so a Warning response counts as success. The
                // thrown exception carries the server's MessageText and is caught below, logged
                // and rethrown.
                foreach (Exchange2007.ItemInfoResponseMessageType resp in response.ResponseMessages.Items)
                {
                    if (resp.ResponseClass == Exchange2007.ResponseClassType.Error)
                    {
                        throw new EExchange2007HelperException(resp.MessageText);
                    }
                }
            }
            catch (Exception ex)
            {
                // Failures here, including the helper exception above, are logged under the
                // Warning category at priority 5 rather than Error, then rethrown.
                Logger.Write(currentMethodName + "Warning: " + ex.ToString(), "Warning", 5, 999, System.Diagnostics.TraceEventType.Warning);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Builds a new query filtered on sender into findItem and runs it through the one-argument
        /// overload. Because findItem stays set, a later GetFolderItems(folderName) call on this
        /// instance repeats this sender query.
        /// </summary>
        public List<Exchange2007.MessageType> GetFolderItems(string folderName, string addressFrom)
        {
            findItem = BuildGetFolderItemsQuery(folderName, addressFrom);

            return GetFolderItems(folderName);
        }

        /// <summary>
        /// Runs findItem, building the unread-message query for folderName only when nothing is
        /// cached. Every message found is then fetched in full with one GetItem call each, in
        /// FindItem order, oldest received first. Returns null, not an empty list, when the
        /// response or its root folder has no items. A found item that is not a MessageType is
        /// moved to Deleted Items instead of being returned.
        /// </summary>
        public List<Exchange2007.MessageType> GetFolderItems(string folderName)
        {
            string currentMethodName = this.GetType().ToString() + " GetFolderItems: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // folderName matters only when no query is cached yet.
                if (findItem == null)
                    findItem = BuildGetFolderItemsQuery(folderName);

                // Priority 1 trace entries bracket the FindItem call, so its duration can be read
                // from the log.
                Logger.Write(currentMethodName + "Executing FindItem", "Trace", 1);
                Exchange2007.FindItemResponseType response = _service.FindItem(findItem);
                Logger.Write(currentMethodName + "FindItem executed", "Trace", 1);

                // process the response
                if (response.ResponseMessages.Items == null) return null; // no items

                // Only the first response message is inspected, matching the single parent folder
                // in the query; a message of another type returns null.
                Exchange2007.FindItemResponseMessageType findItemResponseMessageType = response.ResponseMessages.Items[0] as Exchange2007.FindItemResponseMessageType;
                if (findItemResponseMessageType == null) return null; // no items
                // An error code becomes an EExchange2007HelperException with the server text,
                // which the catch below logs and rethrows.
                if (findItemResponseMessageType.ResponseCode != Exchange2007.ResponseCodeType.NoError)
                {
                    throw new EExchange2007HelperException(findItemResponseMessageType.MessageText);
                }

                // A root folder whose Item is not an ArrayOfRealItemsType, or whose Items array is
                // null, also returns null.
                Exchange2007.ArrayOfRealItemsType emails = findItemResponseMessageType.RootFolder.Item as Exchange2007.ArrayOfRealItemsType;
                if (emails == null || emails.Items == null) return null; // no items
                Logger.Write(currentMethodName + "Items found: " + emails.Items.Length, "Trace", 1);
                List<Exchange2007.MessageType> messageList = new List<Exchange2007.MessageType>();
                // Each found item is handled on its own: fetched in full if it is a message,
                // deleted otherwise.
                foreach (Exchange2007.ItemType itemType in emails.Items)
                {
                    // The is test also accepts proxy types derived from MessageType, so these take
                    // the fetch branch too.
                    if (itemType is Exchange2007.MessageType)
                    {
                        Exchange2007.MessageType emailType = (Exchange2007.MessageType)itemType;
                        // create a query to obtain all the email fields
                        Exchange2007.GetItemType request = new Exchange2007.GetItemType();
                        request.ItemIds = new Exchange2007.BaseItemIdType[] { emailType.ItemId };
                        request.ItemShape = new Exchange2007.ItemResponseShapeType();
                        // FindItem returned only the Default shape, so each message is fetched
                        // again with AllProperties. Example: five messages found mean six
                        // requests, one FindItem and five GetItem.
                        request.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.AllProperties;

                        Logger.Write(currentMethodName + "Executing GetItem", "Trace", 1);
                        Exchange2007.GetItemResponseType responseEmail = _service.GetItem(request);
                        Logger.Write(currentMethodName + "GetItem executed", "Trace", 1);
                        Exchange2007.ItemInfoResponseMessageType emailResponseMessageType = responseEmail.ResponseMessages.Items[0] as Exchange2007.ItemInfoResponseMessageType;
                        // A message whose GetItem fails is skipped silently, so the returned list
                        // can be shorter than the count logged above.
                        if (emailResponseMessageType.ResponseCode == Exchange2007.ResponseCodeType.NoError)
                        {
                            messageList.Add((Exchange2007.MessageType)emailResponseMessageType.Items.Items[0]);
                        }
                    }
                    else
                    {
                        // Each non-message item is moved to Deleted Items in its own DeleteItems
                        // call. A failed delete throws out of this method, and the messages
                        // collected so far are not returned.
                        DeleteItems(new Exchange2007.ItemIdType[] { itemType.ItemId }, Exchange2007.DisposalType.MoveToDeletedItems);
                    }
                }

                return messageList;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Builds a FindItem for unread items directly inside the folder named folderName, oldest
        /// first. The folder id comes from GetFolderId, which sends a FindFolder request, so
        /// building this query already costs one server call.
        /// </summary>
        private Exchange2007.FindItemType BuildGetFolderItemsQuery(string folderName)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetFolderItemsQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Exchange2007.FindItemType request = new Exchange2007.FindItemType();

                // send the properties you want to retrieve back
                request.ItemShape = new Exchange2007.ItemResponseShapeType();

                // This shape replaces the one assigned just above. Default returns the base item
                // fields, which include the ItemId that GetFolderItems uses for its follow-up
                // GetItem.
                Exchange2007.ItemResponseShapeType itemProperties = new Exchange2007.ItemResponseShapeType();
                itemProperties.BaseShape = Exchange2007.DefaultShapeNamesType.Default;
                request.ItemShape = itemProperties;

                // define which folder to search
                Exchange2007.BaseFolderIdType folder = GetFolderId(folderName);
                // If GetFolderId finds no folder it returns null, and that null becomes the only
                // parent folder id in the request.
                request.ParentFolderIds = new Exchange2007.BaseFolderIdType[] { folder };

                // deep or shallow traversal
                request.Traversal = Exchange2007.ItemQueryTraversalType.Shallow;

                // define your restriction
                Exchange2007.RestrictionType restriction = new Exchange2007.RestrictionType();

                // Matches messageIsRead against the constant "0", i.e. unread. Once
                // SetItemReadStatus marks a message read, it drops out of later runs of this
                // query.
                Exchange2007.IsEqualToType isEqualTo = new Exchange2007.IsEqualToType();
                Exchange2007.PathToUnindexedFieldType readProperty = new Exchange2007.PathToUnindexedFieldType();
                readProperty.FieldURI = Exchange2007.UnindexedFieldURIType.messageIsRead;
                isEqualTo.Item = readProperty;
                Exchange2007.FieldURIOrConstantType readStatus = new Exchange2007.FieldURIOrConstantType();
                readStatus.Item = new Exchange2007.ConstantValueType();
                (readStatus.Item as Exchange2007.ConstantValueType).Value = "0";
                isEqualTo.FieldURIOrConstant = readStatus;
                restriction.Item = isEqualTo;

                request.Restriction = restriction;

                // sort
                request.SortOrder = new Exchange2007.FieldOrderType[] { 
                                        new Exchange2007.FieldOrderType(){
                                            // Sorting by DateTimeReceived ascending returns the
                                            // oldest message first.
                                            Item=new Exchange2007.PathToUnindexedFieldType(){
                                                FieldURI= Exchange2007.UnindexedFieldURIType.itemDateTimeReceived
                                            },
                                            Order=Exchange2007.SortDirectionType.Ascending
                                        }
                };

                return request;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Same shape, folder lookup, shallow traversal and sort as the one-argument builder. The
        /// restriction instead matches messageFrom against addressFrom with no read-status filter,
        /// so read and unread messages from that sender both come back.
        /// </summary>
        private Exchange2007.FindItemType BuildGetFolderItemsQuery(string folderName, string addressFrom)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetFolderItemsQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Exchange2007.FindItemType request = new Exchange2007.FindItemType();

                // send the properties you want to retrieve back
                request.ItemShape = new Exchange2007.ItemResponseShapeType();

                Exchange2007.ItemResponseShapeType itemProperties = new Exchange2007.ItemResponseShapeType();
                itemProperties.BaseShape = Exchange2007.DefaultShapeNamesType.Default;
                request.ItemShape = itemProperties;

                // define which folder to search
                Exchange2007.BaseFolderIdType folder = GetFolderId(folderName);
                request.ParentFolderIds = new Exchange2007.BaseFolderIdType[] { folder };

                // deep or shallow traversal
                request.Traversal = Exchange2007.ItemQueryTraversalType.Shallow;

                // define your restriction
                Exchange2007.RestrictionType restriction = new Exchange2007.RestrictionType();

                Exchange2007.IsEqualToType isEqualTo = new Exchange2007.IsEqualToType();
                Exchange2007.PathToUnindexedFieldType readProperty = new Exchange2007.PathToUnindexedFieldType();
                // The variables keep their read-status names, but the path here is messageFrom and
                // the constant is addressFrom.
                readProperty.FieldURI = Exchange2007.UnindexedFieldURIType.messageFrom;
                isEqualTo.Item = readProperty;
                Exchange2007.FieldURIOrConstantType readStatus = new Exchange2007.FieldURIOrConstantType();
                readStatus.Item = new Exchange2007.ConstantValueType();
                (readStatus.Item as Exchange2007.ConstantValueType).Value = addressFrom;
                isEqualTo.FieldURIOrConstant = readStatus;
                restriction.Item = isEqualTo;

                request.Restriction = restriction;

                // sort
                request.SortOrder = new Exchange2007.FieldOrderType[] { 
                                        new Exchange2007.FieldOrderType(){
                                            // Oldest received first, as in the unread query.
                                            Item=new Exchange2007.PathToUnindexedFieldType(){
                                                FieldURI= Exchange2007.UnindexedFieldURIType.itemDateTimeReceived
                                            },
                                            Order=Exchange2007.SortDirectionType.Ascending
                                        }
                };

                return request;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Deletes all listed items in one DeleteItem request with the caller's disposal type;
        /// GetFolderItems passes MoveToDeletedItems. The loop below throws on the first response
        /// that is not Success, Warning included, and the responses after it are not examined.
        /// </summary>
        public void DeleteItems(Exchange2007.BaseItemIdType[] idItemstoDelete, Exchange2007.DisposalType diType)
        {
            string currentMethodName = this.GetType().ToString() + " DeleteItems: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // create a DeleteItemType object  
                Exchange2007.DeleteItemType request = new Exchange2007.DeleteItemType();

                // identify the items you want to delete  
                request.ItemIds = idItemstoDelete;

                // specify how the items should be deleted
                request.DeleteType = diType;

                // specify what should happen if one or more of the items is a calendar items or a meeting. 
                // in this case, the items should be deleted and no meeting cancelations should be sent.  
                request.SendMeetingCancellationsSpecified = true;
                // SendMeetingCancellationsSpecified is set as well because the proxy sends this
                // value only when the flag is true.
                request.SendMeetingCancellations = Exchange2007.CalendarItemCreateOrDeleteOperationType.SendToNone;

                // Execute the Web service call.  
                Exchange2007.DeleteItemResponseType response = _service.DeleteItem(request);

                // Examine the results.  
                Exchange2007.ResponseMessageType[] rmta = response.ResponseMessages.Items;

                // step through responses  
                foreach (Exchange2007.ResponseMessageType rmt in rmta)
                {
                    if (rmt.ResponseClass != Exchange2007.ResponseClassType.Success)
                    {
                        // The server text is prefixed so the log entry shows that a delete failed.
                        throw new EExchange2007HelperException("Error on delete of item: " + rmt.MessageText);
                    }
                }
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Resolves a folder display name to a FolderIdType by searching the whole mailbox folder
        /// tree. Returns the first folder of the first successful response message, or null when
        /// there are no responses or no successful one lists a folder. When several folders share
        /// the name, the one the server lists first is used.
        /// </summary>
        private Exchange2007.FolderIdType GetFolderId(string folderName)
        {
            string currentMethodName = this.GetType().ToString() + " GetFolderId: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // Create a request for the id of the folder whose display name is the folderName parameter value.
                Exchange2007.FindFolderType findFolderRequest = BuildGetFolderIdQuery(folderName);

                // Execute the Web service call.
                Logger.Write(currentMethodName + "Executing FindFolder request", "Trace", 1);
                Exchange2007.FindFolderResponseType findFolderResponse = this.Service.FindFolder(findFolderRequest);
                Logger.Write(currentMethodName + "Returned FindFolder request", "Trace", 1);

                // Examine the results (and handle any errors).
                if (findFolderResponse.ResponseMessages.Items.Length == 0)
                {
                    return null;
                }

                // Failed response messages are passed over, and the next one is tried.
                foreach (Exchange2007.ResponseMessageType responseMessage in findFolderResponse.ResponseMessages.Items)
                {
                    // Because this was an implicit resolution query, we know that the response type is FindFolderResponseMessageType.
                    if (responseMessage.ResponseClass == Exchange2007.ResponseClassType.Success)
                    {
                        Exchange2007.FindFolderResponseMessageType findFolderResponseMessage = responseMessage as Exchange2007.FindFolderResponseMessageType;
                        // The loop returns on its first pass, so it only picks the first folder
                        // when Folders is not empty.
                        foreach (Exchange2007.BaseFolderType folder in findFolderResponseMessage.RootFolder.Folders)
                        {
                            return folder.FolderId;
                        }
                    }
                }

                // Reached when every response failed or no successful response listed a folder.
                return null;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Builds a FindFolder request for folders whose display name equals folderName anywhere
        /// below msgfolderroot, searched Deep, and returns ids only.
        /// </summary>
        private Exchange2007.FindFolderType BuildGetFolderIdQuery(string folderName)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetFolderIdQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // Create a reference to a distinguished folder.
                Exchange2007.DistinguishedFolderIdType distinguishedFolderId = new Exchange2007.DistinguishedFolderIdType();
                distinguishedFolderId.Id = Exchange2007.DistinguishedFolderIdNameType.msgfolderroot;

                // Create a FindFolder request.
                Exchange2007.FindFolderType findFolderRequest = new Exchange2007.FindFolderType();
                findFolderRequest.Traversal = Exchange2007.FolderQueryTraversalType.Deep;
                findFolderRequest.ParentFolderIds = new Exchange2007.DistinguishedFolderIdType[] { distinguishedFolderId };
                findFolderRequest.FolderShape = new Exchange2007.FolderResponseShapeType();
                // IdOnly is enough because GetFolderId reads nothing but FolderId.
                findFolderRequest.FolderShape.BaseShape = Exchange2007.DefaultShapeNamesType.IdOnly;
                findFolderRequest.Restriction = new Exchange2007.RestrictionType();

                Exchange2007.ContainsExpressionType contains = new Exchange2007.ContainsExpressionType();
                // FullString requires the whole display name to match, so "Queue" does not match a
                // folder named "Queue Archive".
                contains.ContainmentMode = Exchange2007.ContainmentModeType.FullString;
                contains.ContainmentModeSpecified = true;
                contains.ContainmentComparisonSpecified = true;

                Exchange2007.PathToUnindexedFieldType path = new Exchange2007.PathToUnindexedFieldType();
                // The test runs on folderDisplayName; this query uses no other folder field.
                path.FieldURI = Exchange2007.UnindexedFieldURIType.folderDisplayName;
                contains.Item = path;

                contains.Constant = new Exchange2007.ConstantValueType();
                contains.Constant.Value = folderName;
                findFolderRequest.Restriction.Item = contains;
                return findFolderRequest;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Finds an Inbox message by exact sender and subject and returns the sender's display name
        /// from its full properties. It reads the first item of the first response message that
        /// reports items. No match returns an empty string. Any exception, such as a null From, is
        /// logged as a warning and also yields an empty string, so the caller cannot tell a failed
        /// lookup from an empty name.
        /// </summary>
        public string GetEmailName(string FromEmail, string Subject)
        {
            string currentMethodName = this.GetType().ToString() + " GetEmailName: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Exchange2007.FindItemType request = BuildGetEmailNameQuery(FromEmail, Subject);
                Exchange2007.FindItemResponseType response = _service.FindItem(request);
                // An empty response array means there is nothing to read.
                if (response.ResponseMessages.Items.Length == 0)
                    return string.Empty;

                foreach (Exchange2007.FindItemResponseMessageType responseMessageType in response.ResponseMessages.Items)
                {
                    // TotalItemsInView above zero marks a match. With several matches only
                    // Items[0] is used, in the server's order, since the query sets no sort.
                    if (responseMessageType.RootFolder != null && responseMessageType.RootFolder.TotalItemsInView > 0)
                    {
                        // the email is found
                        Exchange2007.ItemType email = ((Exchange2007.ArrayOfRealItemsType)responseMessageType.RootFolder.Item).Items[0];

                        // get the headers from the email received
                        Exchange2007.PathToUnindexedFieldType pmessageHeaders = new Exchange2007.PathToUnindexedFieldType();
                        pmessageHeaders.FieldURI = Exchange2007.UnindexedFieldURIType.itemInternetMessageHeaders;
                        Exchange2007.PathToExtendedFieldType pextendedFieldHeader = new Exchange2007.PathToExtendedFieldType();
                        pextendedFieldHeader.PropertyTag = "0x007D";
                        pextendedFieldHeader.PropertyType = Exchange2007.MapiPropertyTypeType.String;

                        Exchange2007.GetItemType getItemRequest = new Exchange2007.GetItemType();
                        getItemRequest.ItemIds = new Exchange2007.ItemIdType[] { email.ItemId };
                        getItemRequest.ItemShape = new Exchange2007.ItemResponseShapeType();
                        // The FindItem result has only the Default shape, so the message is
                        // fetched again with AllProperties before From is read.
                        getItemRequest.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.AllProperties;

                        Exchange2007.GetItemResponseType getItemResponse = _service.GetItem(getItemRequest);

                        if (getItemResponse.ResponseMessages.Items.Length == 0)
                            return string.Empty;

                        Exchange2007.ItemInfoResponseMessageType itemResponseMessage = getItemResponse.ResponseMessages.Items[0] as Exchange2007.ItemInfoResponseMessageType;
                        Exchange2007.MessageType messageType = (Exchange2007.MessageType)itemResponseMessage.Items.Items[0];

                        // Returns the Name of the sender's mailbox, not its address.
                        return messageType.From.Item.Name;
                    }
                }

                return string.Empty;
            }
            catch (Exception exc)
            {
                // Logged under Warning at priority 4, and the exception is not rethrown.
                Logger.Write(currentMethodName + "Warning: Could not get name from email: " + exc.ToString(), "Warning", 4, 999, System.Diagnostics.TraceEventType.Warning);
                return string.Empty;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Same lookup as GetEmailName, but collects the Cc recipients of the matched message into
        /// a dictionary from email address to display name. Entries from every response message
        /// that reports items are merged into one dictionary; with no match it is empty.
        /// </summary>
        public Dictionary<string, string> GetEmailCCNames(string FromEmail, string Subject)
        {
            string currentMethodName = this.GetType().ToString() + " GetEmailCCNames: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Dictionary<string, string> namesAndEmails = new Dictionary<string, string>();
                Exchange2007.FindItemType request = BuildGetEmailNameQuery(FromEmail, Subject);
                Exchange2007.FindItemResponseType response = _service.FindItem(request);
                if (response.ResponseMessages.Items.Length == 0)
                    return new Dictionary<string, string>();

                foreach (Exchange2007.FindItemResponseMessageType responseMessageType in response.ResponseMessages.Items)
                {
                    // As in GetEmailName, only the first found item of each response message is
                    // used.
                    if (responseMessageType.RootFolder != null && responseMessageType.RootFolder.TotalItemsInView > 0)
                    {
                        // the email is found
                        Exchange2007.ItemType email = ((Exchange2007.ArrayOfRealItemsType)responseMessageType.RootFolder.Item).Items[0];

                        // get the headers from the email received
                        Exchange2007.PathToUnindexedFieldType pmessageHeaders = new Exchange2007.PathToUnindexedFieldType();
                        pmessageHeaders.FieldURI = Exchange2007.UnindexedFieldURIType.itemInternetMessageHeaders;
                        Exchange2007.PathToExtendedFieldType pextendedFieldHeader = new Exchange2007.PathToExtendedFieldType();
                        pextendedFieldHeader.PropertyTag = "0x007D";
                        pextendedFieldHeader.PropertyType = Exchange2007.MapiPropertyTypeType.String;

                        Exchange2007.GetItemType getItemRequest = new Exchange2007.GetItemType();
                        getItemRequest.ItemIds = new Exchange2007.ItemIdType[] { email.ItemId };
                        getItemRequest.ItemShape = new Exchange2007.ItemResponseShapeType();
                        // A full fetch is needed because CcRecipients is read from the
                        // AllProperties result, not from the FindItem item.
                        getItemRequest.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.AllProperties;

                        Exchange2007.GetItemResponseType getItemResponse = _service.GetItem(getItemRequest);

                        if (getItemResponse.ResponseMessages.Items.Length == 0)
                            return new Dictionary<string, string>();

                        Exchange2007.ItemInfoResponseMessageType itemResponseMessage = getItemResponse.ResponseMessages.Items[0] as Exchange2007.ItemInfoResponseMessageType;
                        Exchange2007.MessageType messageType = (Exchange2007.MessageType)itemResponseMessage.Items.Items[0];

                        // handle dict
                        foreach(Exchange2007.EmailAddressType emailTyp in messageType.CcRecipients)
                        {
                            namesAndEmails.Add(emailTyp.EmailAddress, emailTyp.Name);
                        }
                    }
                }

                return namesAndEmails;
            }
            catch (Exception exc)
            {
                // Logged at priority 4 as a warning; the caller gets an empty dictionary, as when
                // nothing matches.
                Logger.Write(currentMethodName + "Warning: " + exc.ToString(), "Warning", 4, 999, System.Diagnostics.TraceEventType.Warning);
                return new Dictionary<string, string>();
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Builds a FindItem over the Inbox for items whose messageFrom equals FromEmail and whose
        /// itemSubject equals Subject, joined with And, in the Default shape and with no sort
        /// order.
        /// </summary>
        private Exchange2007.FindItemType BuildGetEmailNameQuery(string FromEmail, string Subject)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetEmailNameQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // Create a request to get all items from Inbox.  
                Exchange2007.FindItemType request = new Exchange2007.FindItemType();

                // return all properties
                request.ItemShape = new Exchange2007.ItemResponseShapeType();
                request.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.Default;

                // deep or shallow search
                request.Traversal = Exchange2007.ItemQueryTraversalType.Shallow;

                // folder where the search will be performed
                request.ParentFolderIds = new Exchange2007.DistinguishedFolderIdType[] { new Exchange2007.DistinguishedFolderIdType() };
                // Shallow traversal means only the Inbox itself is searched, not its subfolders.
                request.ParentFolderIds[0].Id = Exchange2007.DistinguishedFolderIdNameType.inbox;

                // search restriction
                request.Restriction = new Exchange2007.RestrictionType();

                // is FromEmail equal to?
                Exchange2007.IsEqualToType isEqualFrom = new Exchange2007.IsEqualToType();
                Exchange2007.PathToUnindexedFieldType fromProperty = new Exchange2007.PathToUnindexedFieldType();
                fromProperty.FieldURI = Exchange2007.UnindexedFieldURIType.messageFrom;
                Exchange2007.FieldURIOrConstantType fromEmailConstant = new Exchange2007.FieldURIOrConstantType();
                Exchange2007.ConstantValueType fromEmailValue = new Exchange2007.ConstantValueType();
                fromEmailValue.Value = FromEmail;
                fromEmailConstant.Item = fromEmailValue;
                isEqualFrom.Item = fromProperty;
                isEqualFrom.FieldURIOrConstant = fromEmailConstant;

                // is Subject equal to?
                Exchange2007.IsEqualToType isEqualSubject = new Exchange2007.IsEqualToType();
                Exchange2007.PathToUnindexedFieldType subjectProperty = new Exchange2007.PathToUnindexedFieldType();
                subjectProperty.FieldURI = Exchange2007.UnindexedFieldURIType.itemSubject;
                // New objects are assigned before the variables are reused, so the From test keeps
                // its own constant and does not pick up the Subject value.
                fromEmailConstant = new Exchange2007.FieldURIOrConstantType();
                fromEmailValue = new Exchange2007.ConstantValueType();
                fromEmailValue.Value = Subject;
                fromEmailConstant.Item = fromEmailValue;
                isEqualSubject.Item = subjectProperty;
                isEqualSubject.FieldURIOrConstant = fromEmailConstant;

                // add both restrictions
                Exchange2007.AndType restriction = new Exchange2007.AndType();
                // And requires both tests to hold: a message from the same sender with a different
                // subject does not match.
                restriction.Items = new Exchange2007.SearchExpressionType[2];
                restriction.Items[0] = isEqualFrom;
                restriction.Items[1] = isEqualSubject;

                request.Restriction.Item = restriction;

                return request;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Returns the internet headers of the Inbox message matched by sender and subject as text,
        /// one "Name: Value" line per header. It takes three requests: FindItem to locate the
        /// message, a GetItem for the header list plus an extended property, and a GetItem that
        /// asks for each header by name. Returns an empty string when nothing matches, when the
        /// headers are missing, or on any exception, which is logged as an error.
        /// </summary>
        public string GetEmailHeaders(string FromEmail, string Subject)
        {
            string currentMethodName = this.GetType().ToString() + " GetEmailHeaders: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Exchange2007.FindItemType request = BuildGetEmailHeadersQuery(FromEmail, Subject);
                Exchange2007.FindItemResponseType response = _service.FindItem(request);
                // Each level is checked for null so an empty reply returns empty text instead of
                // landing in the catch.
                if (response.ResponseMessages == null || response.ResponseMessages.Items == null || response.ResponseMessages.Items.Length == 0)
                    return string.Empty;

                // Only the first response message is read; the request names one parent folder.
                Exchange2007.FindItemResponseMessageType emailSearch = response.ResponseMessages.Items[0] as Exchange2007.FindItemResponseMessageType;
                if (emailSearch.RootFolder == null || emailSearch.RootFolder.TotalItemsInView == 0)
                {
                    return string.Empty;
                }

                // the original email is found
                Exchange2007.ItemType originalEmail = ((Exchange2007.ArrayOfRealItemsType)emailSearch.RootFolder.Item).Items[0];

                // get the extended headers from the email received
                Exchange2007.GetItemResponseType getItemResponse = GetExtendedHeaderPropertiesFromEmail(originalEmail);

                if (getItemResponse.ResponseMessages == null || getItemResponse.ResponseMessages.Items == null || getItemResponse.ResponseMessages.Items.Length == 0)
                    return string.Empty;

                Exchange2007.ItemInfoResponseMessageType responseMessageType = getItemResponse.ResponseMessages.Items[0] as Exchange2007.ItemInfoResponseMessageType;
                // The header names come from InternetMessageHeaders on this first GetItem result.
                Exchange2007.ItemType emailHeaderProperties = responseMessageType.Items.Items[0];
                // check if the message contains the headers
                if (emailHeaderProperties.ExtendedProperty == null || emailHeaderProperties.InternetMessageHeaders == null)
                {
                    // Both the extended property and the header list must be present. If either is
                    // null there is nothing to query and empty text is returned.
                    return string.Empty;
                }

                // now we have the headers, and we have to build a new query to request each header
                Exchange2007.GetItemType getHeaderRequest = BuildGetEmailHeaderPropertiesQuery(originalEmail, emailHeaderProperties);

                // then execute the query
                Exchange2007.GetItemResponseType getHeaderResponse = _service.GetItem(getHeaderRequest);

                // process
                string dictHeaders = string.Empty;
                // Each response message contributes the headers of its first item, and headers
                // with a null name or value are skipped. Example: Received with value v1 and
                // Subject with value v2 give "Received: v1" and "Subject: v2", each followed by
                // Environment.NewLine.
                foreach (Exchange2007.ItemInfoResponseMessageType resp in getHeaderResponse.ResponseMessages.Items)
                {
                    Exchange2007.ItemInfoResponseMessageType getHeaderResponseMessageType = resp;
                    Exchange2007.ItemType headers = getHeaderResponseMessageType.Items.Items[0];
                    if (headers.InternetMessageHeaders != null)
                    {
                        foreach (Exchange2007.InternetHeaderType header in headers.InternetMessageHeaders)
                        {
                            if (header.HeaderName != null && header.Value != null)
                            {
                                // Lines are appended in the order the headers appear in the
                                // response.
                                dictHeaders += header.HeaderName + ": " + header.Value.ToString() + Environment.NewLine;
                            }
                        }
                    }
                }

                return dictHeaders;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                // Errors end in an empty string rather than a rethrow, so callers see the same
                // result as for no match.
                return string.Empty;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Turns the header names of emailWithHeaderProperties into a GetItem for originalEmail. It
        /// requests one indexed itemInternetMessageHeader path per name on an IdOnly shape, so the
        /// response carries the id plus just those headers.
        /// </summary>
        private Exchange2007.GetItemType BuildGetEmailHeaderPropertiesQuery(Exchange2007.ItemType originalEmail, Exchange2007.ItemType emailWithHeaderProperties)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetEmailHeaderPropertiesQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // paths is sized to the header count and filled in order through itemIndex.
                // Example: three headers give paths[0] to paths[2], each with FieldIndex set to
                // one header name. A name that appears twice yields two identical paths.
                Exchange2007.PathToIndexedFieldType[] paths = new Exchange2007.PathToIndexedFieldType[emailWithHeaderProperties.InternetMessageHeaders.Length];
                int itemIndex = 0;
                foreach (Exchange2007.InternetHeaderType h in emailWithHeaderProperties.InternetMessageHeaders)
                {
                    Exchange2007.PathToIndexedFieldType pHeaderDict = new Exchange2007.PathToIndexedFieldType();
                    pHeaderDict.FieldURI = Exchange2007.DictionaryURIType.itemInternetMessageHeader;
                    pHeaderDict.FieldIndex = h.HeaderName;
                    paths[itemIndex++] = pHeaderDict;
                }

                Exchange2007.GetItemType request = new Exchange2007.GetItemType();
                request.ItemIds = new Exchange2007.ItemIdType[] { originalEmail.ItemId };
                request.ItemShape = new Exchange2007.ItemResponseShapeType();
                // IdOnly keeps the response down to the item id and the header paths listed in
                // AdditionalProperties.
                request.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.IdOnly;
                request.ItemShape.AdditionalProperties = paths;

                return request;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Sends a GetItem for originalEmail with AllProperties plus the internet message headers
        /// field and the extended MAPI property tagged 0x007D as a string, and returns the raw
        /// response. The caller checks it for null parts and for both properties being present.
        /// </summary>
        private Exchange2007.GetItemResponseType GetExtendedHeaderPropertiesFromEmail(Exchange2007.ItemType originalEmail)
        {
            string currentMethodName = this.GetType().ToString() + " GetExtendedHeaderPropertiesFromEmail: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                Exchange2007.PathToUnindexedFieldType pmessageHeaders = new Exchange2007.PathToUnindexedFieldType();
                pmessageHeaders.FieldURI = Exchange2007.UnindexedFieldURIType.itemInternetMessageHeaders;

                Exchange2007.PathToExtendedFieldType pextendedFieldHeader = new Exchange2007.PathToExtendedFieldType();
                pextendedFieldHeader.PropertyTag = "0x007D";
                pextendedFieldHeader.PropertyType = Exchange2007.MapiPropertyTypeType.String;

                Exchange2007.GetItemType getItemRequest = new Exchange2007.GetItemType();
                getItemRequest.ItemIds = new Exchange2007.ItemIdType[] { originalEmail.ItemId };
                getItemRequest.ItemShape = new Exchange2007.ItemResponseShapeType();
                getItemRequest.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.AllProperties;
                // The two paths are of different kinds, so they share the base path type array.
                getItemRequest.ItemShape.AdditionalProperties = new Exchange2007.BasePathToElementType[2];
                getItemRequest.ItemShape.AdditionalProperties[0] = pmessageHeaders;
                getItemRequest.ItemShape.AdditionalProperties[1] = pextendedFieldHeader;

                Exchange2007.GetItemResponseType getItemResponse = _service.GetItem(getItemRequest);

                return getItemResponse;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }

        /// <summary>
        /// Builds the same Inbox FindItem as BuildGetEmailNameQuery: a shallow search in the
        /// Default shape, an And of messageFrom equal to FromEmail and itemSubject equal to
        /// Subject, and no sort order.
        /// </summary>
        private Exchange2007.FindItemType BuildGetEmailHeadersQuery(string FromEmail, string Subject)
        {
            string currentMethodName = this.GetType().ToString() + " BuildGetEmailHeadersQuery: ";
            Logger.Write(currentMethodName + "Enter", "Trace", 3);

            try
            {
                // Create a request to get all items from Inbox.  
                Exchange2007.FindItemType request = new Exchange2007.FindItemType();

                // return all properties
                request.ItemShape = new Exchange2007.ItemResponseShapeType();
                request.ItemShape.BaseShape = Exchange2007.DefaultShapeNamesType.Default;

                // deep or shallow search
                request.Traversal = Exchange2007.ItemQueryTraversalType.Shallow;

                // folder where the search will be performed
                request.ParentFolderIds = new Exchange2007.DistinguishedFolderIdType[] { new Exchange2007.DistinguishedFolderIdType() };
                // As in the name lookup, only the Inbox itself is searched, because Traversal is
                // Shallow.
                request.ParentFolderIds[0].Id = Exchange2007.DistinguishedFolderIdNameType.inbox;

                // search restriction
                request.Restriction = new Exchange2007.RestrictionType();

                // is FromEmail equal to?
                Exchange2007.IsEqualToType isEqualFrom = new Exchange2007.IsEqualToType();
                Exchange2007.PathToUnindexedFieldType fromProperty = new Exchange2007.PathToUnindexedFieldType();
                fromProperty.FieldURI = Exchange2007.UnindexedFieldURIType.messageFrom;
                Exchange2007.FieldURIOrConstantType fromEmailConstant = new Exchange2007.FieldURIOrConstantType();
                Exchange2007.ConstantValueType fromEmailValue = new Exchange2007.ConstantValueType();
                fromEmailValue.Value = FromEmail;
                fromEmailConstant.Item = fromEmailValue;
                isEqualFrom.Item = fromProperty;
                isEqualFrom.FieldURIOrConstant = fromEmailConstant;

                // is Subject equal to?
                Exchange2007.IsEqualToType isEqualSubject = new Exchange2007.IsEqualToType();
                Exchange2007.PathToUnindexedFieldType subjectProperty = new Exchange2007.PathToUnindexedFieldType();
                subjectProperty.FieldURI = Exchange2007.UnindexedFieldURIType.itemSubject;
                // New constant objects again keep the Subject value apart from the From test.
                fromEmailConstant = new Exchange2007.FieldURIOrConstantType();
                fromEmailValue = new Exchange2007.ConstantValueType();
                fromEmailValue.Value = Subject;
                fromEmailConstant.Item = fromEmailValue;
                isEqualSubject.Item = subjectProperty;
                isEqualSubject.FieldURIOrConstant = fromEmailConstant;

                // add both restrictions
                Exchange2007.AndType restriction = new Exchange2007.AndType();
                // Both conditions must hold for an item to match.
                restriction.Items = new Exchange2007.SearchExpressionType[2];
                restriction.Items[0] = isEqualFrom;
                restriction.Items[1] = isEqualSubject;

                request.Restriction.Item = restriction;

                return request;
            }
            catch (Exception ex)
            {
                Logger.Write(currentMethodName + "Error: " + ex.ToString(), "Error", 5, 999, System.Diagnostics.TraceEventType.Error);
                throw;
            }
            finally
            {
                Logger.Write(currentMethodName + "Exit", "Trace", 3);
            }
        }
        #endregion
    }
}
