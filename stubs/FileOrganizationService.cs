// Stand-in for a Dynamics CRM server: an organization service that keeps one organization's
// records in an XML file on this machine. The file is read when the service is opened and written
// back when it is disposed, so a person can seed queues and e-mails, run the program and read what
// it did. It answers the queries that the SDK's LINQ provider builds and the messages that the
// project sends, from the records in the file.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Net;
using System.Reflection;
using System.ServiceModel;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using Microsoft.Crm.Sdk.Messages;
using Microsoft.Xrm.Sdk;
using Microsoft.Xrm.Sdk.Client;
using Microsoft.Xrm.Sdk.Messages;
using Microsoft.Xrm.Sdk.Metadata;
using Microsoft.Xrm.Sdk.Query;

namespace Microsoft.Crm.Sdk.Samples
{
    public class FileOrganizationService : IOrganizationService, IDisposable
    {
        private static readonly CultureInfo Invariant = CultureInfo.InvariantCulture;
        private static readonly Random Random = new Random();

        private readonly string _path;
        private readonly NetworkCredential _credentials;
        private readonly List<Entity> _records = new List<Entity>();
        private readonly List<XElement> _metadata;
        private Dictionary<string, Type> _proxyTypes;

        public FileOrganizationService(string path, NetworkCredential credentials)
        {
            _path = path;
            _credentials = credentials;
            XElement root = XDocument.Load(path).Root;
            foreach (XElement record in root.Elements("record"))
                _records.Add(ReadEntity(record));
            _metadata = root.Elements("metadata").ToList();
        }

        /// <summary>
        /// From now on records come back as the early-bound classes of the assemblies that carry
        /// ProxyTypesAssemblyAttribute.
        /// </summary>
        public void EnableProxyTypes()
        {
            _proxyTypes = AppDomain.CurrentDomain.GetAssemblies()
                .Where(assembly => assembly.IsDefined(typeof(ProxyTypesAssemblyAttribute), false))
                .SelectMany(assembly => assembly.GetTypes())
                .Where(type => type.IsDefined(typeof(EntityLogicalNameAttribute), false))
                .ToDictionary(type => type.GetCustomAttribute<EntityLogicalNameAttribute>().LogicalName);
        }

        public void Dispose()
        {
            var root = new XElement("crm", _records.Select(record => WriteEntity("record", record)), _metadata);
            new XDocument(root).Save(_path);
        }

        public Guid Create(Entity entity)
        {
            Guid id = entity.Id == Guid.Empty ? Guid.NewGuid() : entity.Id;
            CheckReferences(entity);
            if (Find(entity.LogicalName, id, false) != null)
                throw Fault(string.Format("A {0} with id {1} already exists.", entity.LogicalName, id));

            Entity record = Copy(entity, false);
            record.Id = id;
            record[PrimaryIdAttribute(record.LogicalName)] = id;
            record["createdon"] = DateTime.UtcNow;
            if (record.LogicalName == "incident" && !record.Contains("ticketnumber"))
                record["ticketnumber"] = NextTicketNumber();
            _records.Add(record);
            return id;
        }

        public Entity Retrieve(string entityName, Guid id, ColumnSet columnSet)
        {
            // The columnSet argument is ignored in this stub and every attribute of the record
            // comes back, unlike CRM, which returns only the requested columns.
            return Copy(Find(entityName, id, true), _proxyTypes != null);
        }

        public void Update(Entity entity)
        {
            Entity record = Find(entity.LogicalName, entity.Id, true);
            // Only the given attributes change in this stub: modifiedon is not set, unlike CRM,
            // which stamps it on every update.
            CheckReferences(entity);
            foreach (KeyValuePair<string, object> attribute in entity.Attributes)
                record[attribute.Key] = CopyValue(attribute.Value, false);
        }

        public void Delete(string entityName, Guid id)
        {
            _records.Remove(Find(entityName, id, true));
        }

        public OrganizationResponse Execute(OrganizationRequest request)
        {
            OrganizationResponse response;
            // This stub answers only the six messages below and faults on any other, whereas CRM
            // serves many more requests through Execute.
            switch (request.RequestName)
            {
                case "RetrieveMultiple":
                    response = new RetrieveMultipleResponse();
                    response.Results["EntityCollection"] = RetrieveMultiple(((RetrieveMultipleRequest)request).Query);
                    break;
                case "WhoAmI":
                    response = WhoAmI();
                    break;
                case "RetrieveEntity":
                    response = new RetrieveEntityResponse();
                    response.Results["EntityMetadata"] = RetrieveEntity(((RetrieveEntityRequest)request).LogicalName);
                    break;
                case "AddToQueue":
                    response = new AddToQueueResponse();
                    response.Results["QueueItemId"] = AddToQueue((AddToQueueRequest)request);
                    break;
                case "GetTrackingTokenEmail":
                    response = new GetTrackingTokenEmailResponse();
                    response.Results["TrackingToken"] = NextTrackingToken();
                    break;
                case "SendEmail":
                    var send = (SendEmailRequest)request;
                    // Nothing is sent in this stub: only the e-mail record's state, status and
                    // tracking token change, whereas CRM's SendEmail hands the message on for
                    // delivery.
                    Entity email = Find("email", send.EmailId, true);
                    email["statecode"] = new OptionSetValue(1);
                    email["statuscode"] = new OptionSetValue(3);
                    if (!string.IsNullOrEmpty(send.TrackingToken)) email["trackingtoken"] = send.TrackingToken;
                    response = new SendEmailResponse();
                    response.Results["Subject"] = email.GetAttributeValue<string>("subject");
                    break;
                default:
                    throw Fault(string.Format("The message {0} is not supported.", request.RequestName));
            }
            return response;
        }

        public void Associate(string entityName, Guid entityId, Relationship relationship,
            EntityReferenceCollection relatedEntities)
        {
            if (!string.Equals(relationship.SchemaName, "Incident_Emails", StringComparison.OrdinalIgnoreCase))
                throw Fault(string.Format("The relationship {0} is not supported.", relationship.SchemaName));
            Entity email = Find(entityName, entityId, true);
            foreach (EntityReference incident in relatedEntities)
            {
                Find(incident.LogicalName, incident.Id, true);
                email["regardingobjectid"] = new EntityReference(incident.LogicalName, incident.Id);
            }
        }

        public void Disassociate(string entityName, Guid entityId, Relationship relationship,
            EntityReferenceCollection relatedEntities)
        {
            // This stub always faults here, unlike CRM, which removes the association.
            throw Fault("Disassociate is not supported.");
        }

        public EntityCollection RetrieveMultiple(QueryBase query)
        {
            var expression = query as QueryExpression;
            // This stub accepts only QueryExpression, unlike CRM, which also runs FetchExpression
            // and QueryByAttribute queries.
            if (expression == null) throw Fault("Only QueryExpression is supported.");

            IEnumerable<Entity> rows = _records.Where(record => record.LogicalName == expression.EntityName
                && Join(new Dictionary<string, Entity> { { "", record } }, record, expression.LinkEntities)
                    .Any(row => Matches(row, expression.Criteria)));
            // Only the first page is returned in this stub. PageNumber, PagingCookie, Orders and
            // ColumnSet are ignored, and MoreRecords is never set, unlike CRM, which sorts, pages
            // and trims columns.
            int? top = expression.TopCount;
            if (top == null && expression.PageInfo != null && expression.PageInfo.Count > 0)
                top = expression.PageInfo.Count;
            if (top != null) rows = rows.Take(top.Value);

            return new EntityCollection(rows.Select(row => Copy(row, _proxyTypes != null)).ToList())
            {
                EntityName = expression.EntityName
            };
        }

        /// <summary>
        /// The rows that a record makes with its inner-joined linked entities: each row names the
        /// record "" and every linked record by its alias.
        /// </summary>
        private IEnumerable<Dictionary<string, Entity>> Join(Dictionary<string, Entity> row, Entity from,
            IEnumerable<LinkEntity> links)
        {
            IEnumerable<Dictionary<string, Entity>> rows = new[] { row };
            foreach (LinkEntity link in links)
            {
                // This stub faults on left outer joins, which CRM supports.
                if (link.JoinOperator != JoinOperator.Inner) throw Fault("Only inner joins are supported.");
                object value = Plain(Value(from, link.LinkFromAttributeName));
                IEnumerable<Entity> linked = _records.Where(other => other.LogicalName == link.LinkToEntityName
                    && value != null && Compare(value, Value(other, link.LinkToAttributeName)) == 0
                    && Matches(new Dictionary<string, Entity> { { "", other } }, link.LinkCriteria));
                rows = rows.SelectMany(r => linked.SelectMany(other => Join(
                    new Dictionary<string, Entity>(r) { { link.EntityAlias ?? link.LinkToEntityName, other } },
                    other, link.LinkEntities))).ToList();
            }
            return rows;
        }

        private bool Matches(Dictionary<string, Entity> row, FilterExpression filter)
        {
            if (filter == null) return true;
            IEnumerable<bool> results = filter.Conditions.Select(condition => Matches(row[condition.EntityName ?? ""], condition))
                .Concat(filter.Filters.Select(inner => Matches(row, inner)));
            return filter.FilterOperator == LogicalOperator.Or ? results.Any(result => result) || !results.Any()
                : results.All(result => result);
        }

        private bool Matches(Entity record, ConditionExpression condition)
        {
            object value = Plain(Value(record, condition.AttributeName));
            object operand = condition.Values.Count > 0 ? condition.Values[0] : null;
            switch (condition.Operator)
            {
                case ConditionOperator.Null:
                    return value == null;
                case ConditionOperator.NotNull:
                    return value != null;
                case ConditionOperator.Equal:
                    return value != null && Compare(value, operand) == 0;
                case ConditionOperator.NotEqual:
                    return value == null || Compare(value, operand) != 0;
                case ConditionOperator.LessThan:
                    return value != null && Compare(value, operand) < 0;
                case ConditionOperator.LessEqual:
                    return value != null && Compare(value, operand) <= 0;
                case ConditionOperator.GreaterThan:
                    return value != null && Compare(value, operand) > 0;
                case ConditionOperator.GreaterEqual:
                    return value != null && Compare(value, operand) >= 0;
                case ConditionOperator.Like:
                case ConditionOperator.NotLike:
                    // Only % works as a wildcard in this stub. An underscore or bracket matches
                    // itself, unlike CRM, where an underscore also stands for any single
                    // character.
                    string pattern = "^" + Regex.Escape(Convert.ToString(operand, Invariant)).Replace("%", ".*") + "$";
                    bool like = value != null && Regex.IsMatch(Convert.ToString(value, Invariant), pattern,
                        RegexOptions.IgnoreCase | RegexOptions.Singleline);
                    return condition.Operator == ConditionOperator.Like ? like : !like;
                // Operators such as In, Between and the date operators fault in this stub, whereas
                // CRM evaluates them.
                default:
                    throw Fault(string.Format("The condition operator {0} is not supported.", condition.Operator));
            }
        }

        private static object Value(Entity record, string attributeName)
        {
            object value;
            return record.Attributes.TryGetValue(attributeName, out value) ? value : null;
        }

        /// <summary>
        /// The value that a condition compares: the id of a reference, the number of an option or
        /// an amount.
        /// </summary>
        private static object Plain(object value)
        {
            if (value is EntityReference) return ((EntityReference)value).Id;
            if (value is OptionSetValue) return ((OptionSetValue)value).Value;
            if (value is Money) return ((Money)value).Value;
            return value;
        }

        private static int Compare(object left, object right)
        {
            right = Plain(right);
            if (left is string || right is string || left is Guid || right is Guid)
                return string.Compare(Convert.ToString(left, Invariant), Convert.ToString(right, Invariant),
                    StringComparison.OrdinalIgnoreCase);
            if (left is DateTime || right is DateTime)
                return Convert.ToDateTime(left, Invariant).ToUniversalTime()
                    .CompareTo(Convert.ToDateTime(right, Invariant).ToUniversalTime());
            return Convert.ToDecimal(left, Invariant).CompareTo(Convert.ToDecimal(right, Invariant));
        }

        private WhoAmIResponse WhoAmI()
        {
            // The password is never checked in this stub. The caller is matched only by domain and
            // user name against systemuser records, unlike CRM, which authenticates the
            // credentials.
            string domainName = _credentials == null ? null
                : (string.IsNullOrEmpty(_credentials.Domain) ? "" : _credentials.Domain + "\\") + _credentials.UserName;
            Entity user = _records.FirstOrDefault(record => record.LogicalName == "systemuser"
                && string.Equals(record.GetAttributeValue<string>("domainname"), domainName, StringComparison.OrdinalIgnoreCase));
            if (user == null) throw Fault(string.Format("The user {0} is not a member of the organization.", domainName));

            var response = new WhoAmIResponse();
            response.Results["UserId"] = user.Id;
            response.Results["BusinessUnitId"] = user.GetAttributeValue<EntityReference>("businessunitid") == null
                ? Guid.Empty : user.GetAttributeValue<EntityReference>("businessunitid").Id;
            response.Results["OrganizationId"] = Organization().Id;
            return response;
        }

        private EntityMetadata RetrieveEntity(string logicalName)
        {
            XElement entity = _metadata.FirstOrDefault(element => (string)element.Attribute("entity") == logicalName);
            if (entity == null) throw Fault(string.Format("No metadata for entity {0}.", logicalName));

            var attributes = new List<AttributeMetadata>();
            foreach (XElement element in entity.Elements("attribute"))
            {
                Type type = typeof(AttributeMetadata).Assembly.GetType(
                    "Microsoft.Xrm.Sdk.Metadata." + (string)element.Attribute("type") + "AttributeMetadata", true, true);
                var attribute = (AttributeMetadata)Activator.CreateInstance(type);
                attribute.LogicalName = (string)element.Attribute("name");
                foreach (XAttribute property in element.Attributes().Where(a => a.Name != "type" && a.Name != "name"))
                {
                    PropertyInfo info = type.GetProperty(property.Name.LocalName,
                        BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);
                    Type valueType = Nullable.GetUnderlyingType(info.PropertyType) ?? info.PropertyType;
                    info.SetValue(attribute, valueType == typeof(string[]) ? property.Value.Split(',')
                        : Convert.ChangeType(property.Value, valueType, Invariant));
                }
                attributes.Add(attribute);
            }

            var metadata = new EntityMetadata { LogicalName = logicalName };
            typeof(EntityMetadata).GetProperty("Attributes").SetValue(metadata, attributes.ToArray());
            return metadata;
        }

        /// <summary>
        /// Moves the target's queue item from the source queue to the destination queue, or puts
        /// the target into the destination queue when no source queue holds it.
        /// </summary>
        private Guid AddToQueue(AddToQueueRequest request)
        {
            Find("queue", request.DestinationQueueId, true);
            Entity item = _records.FirstOrDefault(record => record.LogicalName == "queueitem"
                && Compare(Plain(Value(record, "objectid")), request.Target.Id) == 0
                && (request.SourceQueueId == Guid.Empty || Compare(Plain(Value(record, "queueid")), request.SourceQueueId) == 0));
            if (item == null)
            {
                Entity target = Find(request.Target.LogicalName, request.Target.Id, true);
                item = new Entity("queueitem");
                item["objectid"] = new EntityReference(target.LogicalName, target.Id);
                item["objecttypecode"] = new OptionSetValue(target.LogicalName == "email" ? 4202 : 0);
                item["title"] = target.GetAttributeValue<string>("subject");
                item = Find("queueitem", Create(item), true);
            }
            item["queueid"] = new EntityReference("queue", request.DestinationQueueId);
            item["enteredon"] = DateTime.UtcNow;
            return item.Id;
        }

        /// <summary>
        /// A ticket number such as CAS-01001-K7QZ: the organization's case prefix, a running number
        /// and a random unique specifier of the organization's length.
        /// </summary>
        private string NextTicketNumber()
        {
            Entity organization = Organization();
            int number = 1001 + _records.Count(record => record.LogicalName == "incident");
            const string characters = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789";
            string specifier = new string(Enumerable.Range(0, organization.GetAttributeValue<int>("uniquespecifierlength"))
                .Select(i => characters[Random.Next(characters.Length)]).ToArray());
            return string.Format(Invariant, "{0}-{1:D5}-{2}", organization.GetAttributeValue<string>("caseprefix"), number, specifier);
        }

        private string NextTrackingToken()
        {
            Entity organization = Organization();
            int number = organization.GetAttributeValue<int>("trackingtokenidbase") + 1;
            organization["trackingtokenidbase"] = number;
            return string.Format(Invariant, "{0}:{1:D7}", organization.GetAttributeValue<string>("trackingprefix") ?? "CRM", number);
        }

        private Entity Organization()
        {
            Entity organization = _records.FirstOrDefault(record => record.LogicalName == "organization");
            if (organization == null) throw Fault("The file holds no organization.");
            return organization;
        }

        private Entity Find(string entityName, Guid id, bool required)
        {
            Entity record = _records.FirstOrDefault(r => r.LogicalName == entityName && r.Id == id);
            if (record == null && required)
                throw Fault(string.Format("{0} With Id = {1} Does Not Exist", entityName, id));
            return record;
        }

        /// <summary>
        /// Refuses a reference that names no entity, and a value whose type does not fit the
        /// attribute's type in the file's metadata, as CRM does.
        /// </summary>
        private void CheckReferences(Entity entity)
        {
            XElement metadata = _metadata.FirstOrDefault(element => (string)element.Attribute("entity") == entity.LogicalName);
            foreach (KeyValuePair<string, object> attribute in entity.Attributes)
            {
                if (attribute.Value is EntityReference && string.IsNullOrEmpty(((EntityReference)attribute.Value).LogicalName))
                    throw Fault(string.Format("The reference {0} names no entity.", attribute.Key));
                // An attribute that the file's metadata does not list is accepted in this stub,
                // unlike CRM, which rejects attribute names the entity does not define.
                string attributeType = metadata == null ? null : metadata.Elements("attribute")
                    .Where(a => (string)a.Attribute("name") == attribute.Key).Select(a => (string)a.Attribute("type")).FirstOrDefault();
                Type valueType;
                if (attribute.Value != null && attributeType != null && ValueTypes.TryGetValue(attributeType, out valueType)
                    && !valueType.IsInstanceOfType(attribute.Value))
                    throw Fault(string.Format("Incorrect type of attribute value {0} for {1}.", attribute.Value.GetType(), attribute.Key));
            }
        }

        private static readonly Dictionary<string, Type> ValueTypes = new Dictionary<string, Type>(StringComparer.OrdinalIgnoreCase)
        {
            { "Picklist", typeof(OptionSetValue) }, { "State", typeof(OptionSetValue) }, { "Status", typeof(OptionSetValue) },
            { "Money", typeof(Money) }, { "Lookup", typeof(EntityReference) }
        };

        private static string PrimaryIdAttribute(string entityName)
        {
            return entityName == "email" ? "activityid" : entityName + "id";
        }

        private static FaultException<OrganizationServiceFault> Fault(string message)
        {
            return new FaultException<OrganizationServiceFault>(new OrganizationServiceFault { Message = message },
                new FaultReason(message));
        }

        /// <summary>
        /// A copy of a record, as the early-bound class of its entity where typed is set.
        /// </summary>
        private Entity Copy(Entity source, bool typed)
        {
            Type type;
            Entity copy = typed && _proxyTypes.TryGetValue(source.LogicalName, out type)
                ? (Entity)Activator.CreateInstance(type)
                : new Entity(source.LogicalName);
            foreach (KeyValuePair<string, object> attribute in source.Attributes)
                copy[attribute.Key] = CopyValue(attribute.Value, typed);
            copy.Id = source.Id;
            return copy;
        }

        private object CopyValue(object value, bool typed)
        {
            var parties = value as EntityCollection;
            if (parties != null)
                return new EntityCollection(parties.Entities.Select(party => Copy(party, typed)).ToList());
            var reference = value as EntityReference;
            if (reference != null)
                return new EntityReference(reference.LogicalName, reference.Id) { Name = reference.Name };
            return value;
        }

        private Entity ReadEntity(XElement element)
        {
            var entity = new Entity((string)element.Attribute("entity"));
            if (element.Attribute("id") != null)
            {
                entity.Id = new Guid((string)element.Attribute("id"));
                entity[PrimaryIdAttribute(entity.LogicalName)] = entity.Id;
            }
            foreach (XElement attribute in element.Elements("attribute"))
                entity[(string)attribute.Attribute("name")] = ReadValue(attribute);
            return entity;
        }

        private object ReadValue(XElement attribute)
        {
            string text = attribute.Value;
            switch ((string)attribute.Attribute("type") ?? "string")
            {
                case "string": return text;
                case "int": return int.Parse(text, Invariant);
                case "bool": return bool.Parse(text);
                case "guid": return new Guid(text);
                case "datetime": return DateTime.Parse(text, Invariant, DateTimeStyles.AdjustToUniversal | DateTimeStyles.AssumeUniversal);
                case "double": return double.Parse(text, Invariant);
                case "decimal": return decimal.Parse(text, Invariant);
                case "money": return new Money(decimal.Parse(text, Invariant));
                case "option": return new OptionSetValue(int.Parse(text, Invariant));
                case "reference":
                    return new EntityReference((string)attribute.Attribute("entity"), new Guid(text))
                    {
                        Name = (string)attribute.Attribute("label")
                    };
                case "parties":
                    return new EntityCollection(attribute.Elements("party").Select(ReadEntity).ToList());
                default:
                    throw new FormatException("Unknown attribute type " + (string)attribute.Attribute("type"));
            }
        }

        private static XElement WriteEntity(string elementName, Entity entity)
        {
            var element = new XElement(elementName, new XAttribute("entity", entity.LogicalName));
            if (entity.Id != Guid.Empty) element.Add(new XAttribute("id", entity.Id));
            string primaryId = PrimaryIdAttribute(entity.LogicalName);
            foreach (KeyValuePair<string, object> attribute in entity.Attributes.Where(a => a.Key != primaryId && a.Value != null))
                element.Add(WriteValue(attribute.Key, attribute.Value));
            return element;
        }

        private static XElement WriteValue(string name, object value)
        {
            var element = new XElement("attribute", new XAttribute("name", name));
            var reference = value as EntityReference;
            var parties = value as EntityCollection;
            if (reference != null)
            {
                element.Add(new XAttribute("type", "reference"), new XAttribute("entity", reference.LogicalName), reference.Id);
                if (reference.Name != null) element.Add(new XAttribute("label", reference.Name));
            }
            else if (parties != null)
                element.Add(new XAttribute("type", "parties"), parties.Entities.Select(party => WriteEntity("party", party)));
            else if (value is OptionSetValue)
                element.Add(new XAttribute("type", "option"), ((OptionSetValue)value).Value);
            else if (value is Money)
                element.Add(new XAttribute("type", "money"), ((Money)value).Value);
            else if (value is DateTime)
                element.Add(new XAttribute("type", "datetime"), ((DateTime)value).ToUniversalTime().ToString("o", Invariant));
            else if (value is string)
                element.Add(value);
            else
                element.Add(new XAttribute("type", TypeNames[value.GetType()]), Convert.ToString(value, Invariant));
            return element;
        }

        private static readonly Dictionary<Type, string> TypeNames = new Dictionary<Type, string>
        {
            { typeof(int), "int" }, { typeof(bool), "bool" }, { typeof(Guid), "guid" },
            { typeof(double), "double" }, { typeof(decimal), "decimal" }
        };
    }
}
