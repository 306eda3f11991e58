/*
 * Maps one queue entry of a configuration section onto typed properties, and gathers those entries
 * in a keyed collection. Every property reads and writes the ConfigurationElement indexer under a
 * constant attribute name, so the declared DefaultValue, IsRequired and property type decide what
 * a read returns. While a section loads, the configuration system asks QueueSettingsCollection to
 * create a QueueSetting for each child element and fills in its attributes. It then takes the
 * element's Name as the key for lookup and duplicate checks. The generic
 * ConfigurationElementCollection<T> wraps the protected base methods in typed public ones, and
 * matches keys with whatever comparer the derived class passes in.
 */
using System;
using System.Configuration;
using System.Collections.Generic;
using System.Collections;

namespace Config
{
    /// <summary>
    /// One configured mail queue. Each property maps to an XML attribute of the same constant name,
    /// and the value is read when the section loads.
    /// </summary>
    public sealed class QueueSetting : ConfigurationElement
    {
        /// <summary>
        /// These strings are the attribute names in the config file. Renaming one leaves existing
        /// files with an unrecognized attribute, which fails the section load.
        /// </summary>
        private const string NameProperty = "name";
        /// <summary>
        /// queueid backs two properties, QueueID and the QueueId alias further down, so both always
        /// see the same stored value.
        /// </summary>
        private const string QueueIDProperty = "queueid";
        private const string ErrorQueueIDProperty = "errorqueueid";
        private const string CreateContactProperty = "createcontact";
        private const string MatchCaseTicketNumberProperty = "matchcaseticketnumber";
        private const string SendCaseMailProperty = "sendcasemail";
        /// <summary>
        /// Mail settings are grouped by a hyphenated prefix for each kind of mail (casemail-,
        /// updatemail-, casenotification-, verificationmail-, allowonlyto-). Each group is read on
        /// its own, and nothing in this class cross-checks one group against another.
        /// </summary>
        private const string CaseMailFromProperty = "casemail-from";
        private const string CaseMailFromTypeProperty = "casemail-fromtype";
        private const string CaseMailNotifyProperty = "casemail-notify";
        private const string CaseMailSubjectProperty = "casemail-subject";
        private const string CaseMailTemplateProperty = "casemail-template";
        private const string CaseMailUseHtmlProperty = "casemail-usehtml";
        private const string SendUpdateMailProperty = "sendupdatemail";
        private const string UpdateMailFromProperty = "updatemail-from";
        private const string UpdateMailFromTypeProperty = "updatemail-fromtype";
        private const string UpdateMailSubjectProperty = "updatemail-subject";
        private const string UpdateMailTemplateProperty = "updatemail-template";
        private const string UpdateMailUseHtmlProperty = "updatemail-usehtml";
        private const string UpdateCaseDescriptionProperty = "updatecasedescription";
        private const string SendCaseNotificationProperty = "sendcasenotificationmail";
        private const string CaseNotificationFromProperty = "casenotification-from";
        private const string CaseNotificationToProperty = "casenotification-to";
        private const string CaseNotificationSubjectProperty = "casenotification-subject";
        private const string CaseNotificationTemplateProperty = "casenotification-template";
        private const string CaseNotificationUseHtmlProperty = "casenotification-usehtml";
        /// <summary>
        /// caseattributes, like ignorelist, is held as one undivided string; any splitting into
        /// parts happens outside this class.
        /// </summary>
        private const string CaseAttributesProperty = "caseattributes";
        private const string RemoveRepliesFromQueueProperty = "removerepliesfromqueue";
        private const string MapCaseToAccountProperty = "mapcasetoaccount";
        private const string SetResponsibleContactProperty = "setresponsiblecontact";
        private const string GetContactNameFromExchangeProperty = "getcontactnamefromexchange";
        /// <summary>
        /// The three Exchange credential attributes are plain strings that no property here
        /// combines, requires together or validates.
        /// </summary>
        private const string ExchangeUsernameProperty = "exchangeusername";
        private const string ExchangePasswordProperty = "exchangepassword";
        private const string ExchangeDomainProperty = "exchangedomain";
        private const string UpdateCaseTitleProperty = "updatecasetitle";
        private const string RouteEmailsFromExchangeProperty = "routeemailsfromexchange";
        private const string GetEmailHeadersFromExchangeProperty = "getemailheadersfromexchange";
        /// <summary>
        /// tempqueueage and interval are the only integer-typed attributes in this class; every
        /// other attribute is a string or a bool.
        /// </summary>
        private const string TempQueueIDProperty = "tempqueueid";
        private const string TempQueueAgeProperty = "tempqueueage";
        private const string IntervalProperty = "interval";
        private const string SendVerificationMailProperty = "sendverificationmail";
        /// <summary>
        /// verificationmail-url is the only URL-valued attribute; like the rest it is stored and
        /// returned as a plain string.
        /// </summary>
        private const string VerificationMailUrlProperty = "verificationmail-url";
        private const string VerificationMailFromProperty = "verificationmail-from";
        private const string VerificationMailSubjectProperty = "verificationmail-subject";
        private const string VerificationMailTemplateProperty = "verificationmail-template";
        private const string VerificationMailBccProperty = "verificationmail-bcc";
        private const string VerificationMailUseHtmlProperty = "verificationmail-usehtml";
        private const string ResolveParentProperty = "resolveparent";
        private const string ResolveParentNotifyProperty = "resolveparent-notify";
        private const string ResolveParentFromProperty = "resolveparent-from";
        private const string ParentAccountMissingProperty = "parentaccountmissing";
        private const string IgnoreListProperty = "ignorelist";
        private const string MoveIgnoredProperty = "moveignored";
        /// <summary>
        /// allowonlyto and allowonlytoreply are separate bool switches; the allowonlyto-* strings
        /// load whether or not either switch is on.
        /// </summary>
        private const string AllowOnlyToProperty = "allowonlyto";
        private const string AllowOnlyToReplyProperty = "allowonlytoreply";
        private const string AllowOnlyToSubjectProperty = "allowonlyto-subject";
        private const string AllowOnlyToTemplateProperty = "allowonlyto-template";
        private const string AllowOnlyToNotifyProperty = "allowonlyto-notify";
        private const string AllowOnlyToFromProperty = "allowonlyto-from";
        private const string AllowOnlyToUseHtmlProperty = "allowonlyto-usehtml";
        
        /// <summary>
        /// Used by the collection's parameterless factory while a section is read. Until the reader
        /// applies the attributes, every property still reads its declared default.
        /// </summary>
        public QueueSetting()
        {
        }

	    /// <summary>
	    /// Presets Name to the given element name. A name attribute read from the XML afterwards
	    /// replaces it.
	    /// </summary>
	    public QueueSetting(string elementName):this()
	    {
		    // Runs on the instance being constructed, which is not yet read-only, so this
		    // assignment through the Name setter succeeds.
		    Name = elementName;
	    }

        /// <summary>
        /// Key within QueueSettingsCollection. The collection compares keys ignoring case under the
        /// current culture, so "Support" and "support" count as the same queue. A missing name
        /// attribute fails the load.
        /// </summary>
        [ConfigurationProperty(NameProperty, IsKey = true, IsRequired = true)]
        public string Name
        {
            // Every getter in this class follows this pattern: an indexer lookup by the attribute
            // constant, then a cast to the declared property type.
            get { return (string)base[NameProperty]; }
            // Every setter here writes through the indexer. On an element that the configuration
            // system has made read-only, such as one from a loaded section, the write throws a
            // ConfigurationErrorsException.
            set { base[NameProperty] = value; }
        }

        /// <summary>
        /// Defaults to true, like SendCaseMail, SendUpdateMail and both mail UseHtml flags. The
        /// other switches default to false, so omitting an attribute changes behaviour differently
        /// per flag.
        /// </summary>
        [ConfigurationProperty(CreateContactProperty, DefaultValue = true)]
        public bool CreateContact
        {
            // The cast never meets null, because DefaultValue supplies a bool when the attribute
            // is absent. A value that does not parse as a bool fails the section load instead.
            get { return (bool)base[CreateContactProperty]; }
            // Writing from code stores a bool through the indexer, so the getter's cast keeps
            // working after a programmatic change.
            set { base[CreateContactProperty] = value; }
        }

        /// <summary>
        /// Defaults to true, so a queue entry must say sendcasemail="false" to turn case mail off.
        /// </summary>
        [ConfigurationProperty(SendCaseMailProperty, DefaultValue = true)]
        public bool SendCaseMail
        {
            get { return (bool)base[SendCaseMailProperty]; }
            set { base[SendCaseMailProperty] = value; }
        }

        /// <summary>
        /// Optional and without a DefaultValue; no address format check is made when it is read.
        /// </summary>
        [ConfigurationProperty(CaseMailFromProperty, IsRequired = false)]
        public string CaseMailFrom
        {
            get { return (string)base[CaseMailFromProperty]; }
            set { base[CaseMailFromProperty] = value; }
        }

        /// <summary>
        /// Free text: nothing here restricts it to a fixed set of values, so a misspelt type still
        /// loads without error.
        /// </summary>
        [ConfigurationProperty(CaseMailFromTypeProperty, IsRequired = false)]
        public string CaseMailFromType
        {
            get { return (string)base[CaseMailFromTypeProperty]; }
            set { base[CaseMailFromTypeProperty] = value; }
        }

        /// <summary>
        /// Held as a single string; whether it names one recipient or several is left to the code
        /// that reads it.
        /// </summary>
        [ConfigurationProperty(CaseMailNotifyProperty, IsRequired = false)]
        public string CaseMailNotify {
            get { return (string)base[CaseMailNotifyProperty]; }
            set { base[CaseMailNotifyProperty] = value; }
        }

        /// <summary>
        /// Subject and template strings come back exactly as read, with no placeholder substitution
        /// in this class.
        /// </summary>
        [ConfigurationProperty(CaseMailSubjectProperty, IsRequired = false)]
        public string CaseMailSubject
        {
            get { return (string)base[CaseMailSubjectProperty]; }
            set { base[CaseMailSubjectProperty] = value; }
        }

        /// <summary>
        /// Holds the template value as written; whether it is a path or inline text is decided by
        /// the code that reads it.
        /// </summary>
        [ConfigurationProperty(CaseMailTemplateProperty, IsRequired = false)]
        public string CaseMailTemplate
        {
            get { return (string)base[CaseMailTemplateProperty]; }
            set { base[CaseMailTemplateProperty] = value; }
        }

        /// <summary>
        /// Defaults to true, whereas CaseNotificationUseHtml defaults to false. Copying an
        /// attribute between the two kinds of mail therefore changes the format when left out.
        /// </summary>
        [ConfigurationProperty(CaseMailUseHtmlProperty, IsRequired = false, DefaultValue = true)]
        public bool CaseMailUseHtml
        {
            get { return (bool)base[CaseMailUseHtmlProperty]; }
            set { base[CaseMailUseHtmlProperty] = value; }
        }

        /// <summary>
        /// Defaults to true and is independent of SendCaseMail; each switch has to be set to false
        /// on its own.
        /// </summary>
        [ConfigurationProperty(SendUpdateMailProperty, DefaultValue = true)]
        public bool SendUpdateMail
        {
            get { return (bool)base[SendUpdateMailProperty]; }
            set { base[SendUpdateMailProperty] = value; }
        }

        /// <summary>
        /// Same shape as the casemail-from and casemail-fromtype pair, but under separate
        /// attributes, so case mail and update mail can name different senders.
        /// </summary>
        [ConfigurationProperty(UpdateMailFromProperty, IsRequired = false)]
        public string UpdateMailFrom
        {
            get { return (string)base[UpdateMailFromProperty]; }
            set { base[UpdateMailFromProperty] = value; }
        }

        [ConfigurationProperty(UpdateMailFromTypeProperty, IsRequired = false)]
        public string UpdateMailFromType
        {
            get { return (string)base[UpdateMailFromTypeProperty]; }
            set { base[UpdateMailFromTypeProperty] = value; }
        }

        [ConfigurationProperty(UpdateMailSubjectProperty, IsRequired = false)]
        public string UpdateMailSubject
        {
            get { return (string)base[UpdateMailSubjectProperty]; }
            set { base[UpdateMailSubjectProperty] = value; }
        }

        /// <summary>
        /// Kept apart from CaseMailTemplate, so case mail and update mail can use different
        /// templates.
        /// </summary>
        [ConfigurationProperty(UpdateMailTemplateProperty, IsRequired = false)]
        public string UpdateMailTemplate
        {
            get { return (string)base[UpdateMailTemplateProperty]; }
            set { base[UpdateMailTemplateProperty] = value; }
        }

        /// <summary>
        /// Defaults to true, matching CaseMailUseHtml.
        /// </summary>
        [ConfigurationProperty(UpdateMailUseHtmlProperty, IsRequired = false, DefaultValue = true)]
        public bool UpdateMailUseHtml
        {
            get { return (bool)base[UpdateMailUseHtmlProperty]; }
            set { base[UpdateMailUseHtmlProperty] = value; }
        }


        /// <summary>
        /// Required. A queue entry without queueid makes the whole section fail to load, not just
        /// this queue.
        /// </summary>
        [ConfigurationProperty(QueueIDProperty, IsRequired = true)]
        public string QueueID
        {
            // QueueId reads and writes through this getter and setter, so the two names can never
            // disagree.
            get { return (string)base[QueueIDProperty]; }
            set { base[QueueIDProperty] = value; }
        }

        /// <summary>
        /// Optional. Nothing here checks that it differs from QueueID.
        /// </summary>
        [ConfigurationProperty(ErrorQueueIDProperty, IsRequired = false)]
        public string ErrorQueueID
        {
            get { return (string)base[ErrorQueueIDProperty]; }
            set { base[ErrorQueueIDProperty] = value; }
        }

        /// <summary>
        /// The explicit DefaultValue = false matches the bool default; leaving the attribute out
        /// gives false.
        /// </summary>
        [ConfigurationProperty(MatchCaseTicketNumberProperty, IsRequired = false, DefaultValue = false)]
        public bool MatchCaseTicketNumber
        {
            get { return (bool)base[MatchCaseTicketNumberProperty]; }
            set { base[MatchCaseTicketNumberProperty] = value; }
        }

        /// <summary>
        /// Off unless the attribute is set to true.
        /// </summary>
        [ConfigurationProperty(UpdateCaseDescriptionProperty, DefaultValue = false)]
        public bool UpdateCaseDescription
        {
            get { return (bool)base[UpdateCaseDescriptionProperty]; }
            set { base[UpdateCaseDescriptionProperty] = value; }
        }

        /// <summary>
        /// Off by default, unlike SendCaseMail and SendUpdateMail, which default to true.
        /// </summary>
        [ConfigurationProperty(SendCaseNotificationProperty, DefaultValue = false)]
        public bool SendCaseNotification
        {
            get { return (bool)base[SendCaseNotificationProperty]; }
            set { base[SendCaseNotificationProperty] = value; }
        }

        [ConfigurationProperty(CaseNotificationFromProperty, IsRequired = false)]
        public string CaseNotificationFrom
        {
            get { return (string)base[CaseNotificationFromProperty]; }
            set { base[CaseNotificationFromProperty] = value; }
        }

        /// <summary>
        /// The only recipient attribute named to in this class; the other groups use notify or bcc
        /// instead.
        /// </summary>
        [ConfigurationProperty(CaseNotificationToProperty, IsRequired = false)]
        public string CaseNotificationTo
        {
            get { return (string)base[CaseNotificationToProperty]; }
            set { base[CaseNotificationToProperty] = value; }
        }

        [ConfigurationProperty(CaseNotificationSubjectProperty, IsRequired = false)]
        public string CaseNotificationSubject
        {
            get { return (string)base[CaseNotificationSubjectProperty]; }
            set { base[CaseNotificationSubjectProperty] = value; }
        }

        [ConfigurationProperty(CaseNotificationTemplateProperty, IsRequired = false)]
        public string CaseNotificationTemplate
        {
            get { return (string)base[CaseNotificationTemplateProperty]; }
            set { base[CaseNotificationTemplateProperty] = value; }
        }

        /// <summary>
        /// Unlike the case and update mails, notification mails default to plain text.
        /// </summary>
        [ConfigurationProperty(CaseNotificationUseHtmlProperty, DefaultValue = false)]
        public bool CaseNotificationUseHtml
        {
            get { return (bool)base[CaseNotificationUseHtmlProperty]; }
            set { base[CaseNotificationUseHtmlProperty] = value; }
        }

        [ConfigurationProperty(CaseAttributesProperty, IsRequired=false)]
        public string CaseAttributes
        {
            get { return (string)base[CaseAttributesProperty]; }
            set { base[CaseAttributesProperty] = value; }
        }

        /// <summary>
        /// RemoveRepliesFromQueue, MapCaseToAccount and SetResponsibleContact each default to
        /// false, so each needs an explicit true to take effect.
        /// </summary>
        [ConfigurationProperty(RemoveRepliesFromQueueProperty, DefaultValue=false, IsRequired=false)]
        public bool RemoveRepliesFromQueue
        {
            get { return (bool)base[RemoveRepliesFromQueueProperty]; }
            set { base[RemoveRepliesFromQueueProperty] = value; }
        }

        [ConfigurationProperty(MapCaseToAccountProperty, DefaultValue = false, IsRequired = false)]
        public bool MapCaseToAccount
        {
            get { return (bool)base[MapCaseToAccountProperty]; }
            set { base[MapCaseToAccountProperty] = value; }
        }

        [ConfigurationProperty(SetResponsibleContactProperty, DefaultValue = false, IsRequired = false)]
        public bool SetResponsibleContact
        {
            get { return (bool)base[SetResponsibleContactProperty]; }
            set { base[SetResponsibleContactProperty] = value; }
        }

        /// <summary>
        /// Turning this on does not require the Exchange credential attributes below. They are
        /// optional and never validated here.
        /// </summary>
        [ConfigurationProperty(GetContactNameFromExchangeProperty, DefaultValue = false, IsRequired = false)]
        public bool GetContactNameFromExchange
        {
            get { return (bool)base[GetContactNameFromExchangeProperty]; }
            set { base[GetContactNameFromExchangeProperty] = value; }
        }

        /// <summary>
        /// Optional, like the domain and the password. An entry may set some of the three and leave
        /// out the others without a load error.
        /// </summary>
        [ConfigurationProperty(ExchangeUsernameProperty, IsRequired = false)]
        public string ExchangeUsername
        {
            get { return (string)base[ExchangeUsernameProperty]; }
            set { base[ExchangeUsernameProperty] = value; }
        }


        /// <summary>
        /// Read as given from the config file, with no transformation in this class.
        /// </summary>
        [ConfigurationProperty(ExchangePasswordProperty, IsRequired = false)]
        public string ExchangePassword
        {
            get { return (string)base[ExchangePasswordProperty]; }
            set { base[ExchangePasswordProperty] = value; }
        }

        [ConfigurationProperty(ExchangeDomainProperty, IsRequired = false)]
        public string ExchangeDomain
        {
            get { return (string)base[ExchangeDomainProperty]; }
            set { base[ExchangeDomainProperty] = value; }
        }

        /// <summary>
        /// Off by default and independent of UpdateCaseDescription.
        /// </summary>
        [ConfigurationProperty(UpdateCaseTitleProperty, DefaultValue = false, IsRequired = false)]
        public bool UpdateCaseTitle
        {
            get { return (bool)base[UpdateCaseTitleProperty]; }
            set { base[UpdateCaseTitleProperty] = value; }
        }
        /// <summary>
        /// Off by default, and independent of GetContactNameFromExchange. Each Exchange feature is
        /// switched separately.
        /// </summary>
        [ConfigurationProperty(RouteEmailsFromExchangeProperty, DefaultValue = false, IsRequired = false)]
        public bool RouteEmailsFromExchange
        {
            get { return (bool)base[RouteEmailsFromExchangeProperty]; }
            set { base[RouteEmailsFromExchangeProperty] = value; }
        }
        /// <summary>
        /// A third Exchange switch, separate from the other two; like them it defaults to false.
        /// </summary>
        [ConfigurationProperty(GetEmailHeadersFromExchangeProperty, DefaultValue = false, IsRequired = false)]
        public bool GetEmailHeadersFromExchange
        {
            get { return (bool)base[GetEmailHeadersFromExchangeProperty]; }
            set { base[GetEmailHeadersFromExchangeProperty] = value; }
        }

        /// <summary>
        /// The same queueid attribute as QueueID, under the name that the queue monitor reads.
        /// </summary>
        public string QueueId
        {
            // This alias carries no ConfigurationProperty attribute, so it adds no attribute of
            // its own and the element keeps a single queueid value.
            get { return QueueID; }
            set { QueueID = value; }
        }

        /// <summary>
        /// Optional. Nothing here relates it to QueueID or ErrorQueueID.
        /// </summary>
        [ConfigurationProperty(TempQueueIDProperty, IsRequired = false)]
        public string TempQueueId
        {
            get { return (string)base[TempQueueIDProperty]; }
            set { base[TempQueueIDProperty] = value; }
        }

        /// <summary>
        /// Hours an e-mail stays in the temp queue before it is removed; below 1 nothing is removed.
        /// </summary>
        [ConfigurationProperty(TempQueueAgeProperty, DefaultValue = 0, IsRequired = false)]
        public int TempQueueAge
        {
            // The int cast holds for a loaded element because DefaultValue = 0 supplies an int.
            // Text that does not parse as an integer fails the load. No validator limits the
            // range, so negative values are accepted.
            get { return (int)base[TempQueueAgeProperty]; }
            set { base[TempQueueAgeProperty] = value; }
        }

        /// <summary>
        /// Seconds between two runs of this queue in the service.
        /// </summary>
        [ConfigurationProperty(IntervalProperty, DefaultValue = 60, IsRequired = false)]
        public int Interval
        {
            // Gives 60 when the attribute is absent. With no IntegerValidator, zero and negative
            // values load without error.
            get { return (int)base[IntervalProperty]; }
            set { base[IntervalProperty] = value; }
        }

        /// <summary>
        /// Off by default; the verificationmail-* strings load regardless of this switch.
        /// </summary>
        [ConfigurationProperty(SendVerificationMailProperty, DefaultValue = false, IsRequired = false)]
        public bool SendVerificationMail
        {
            get { return (bool)base[SendVerificationMailProperty]; }
            set { base[SendVerificationMailProperty] = value; }
        }

        /// <summary>
        /// Read as an unvalidated string; nothing here checks that it is a well-formed URL.
        /// </summary>
        [ConfigurationProperty(VerificationMailUrlProperty, IsRequired = false)]
        public string VerificationMailUrl
        {
            get { return (string)base[VerificationMailUrlProperty]; }
            set { base[VerificationMailUrlProperty] = value; }
        }

        [ConfigurationProperty(VerificationMailFromProperty, IsRequired = false)]
        public string VerificationMailFrom
        {
            get { return (string)base[VerificationMailFromProperty]; }
            set { base[VerificationMailFromProperty] = value; }
        }

        [ConfigurationProperty(VerificationMailSubjectProperty, IsRequired = false)]
        public string VerificationMailSubject
        {
            get { return (string)base[VerificationMailSubjectProperty]; }
            set { base[VerificationMailSubjectProperty] = value; }
        }

        [ConfigurationProperty(VerificationMailTemplateProperty, IsRequired = false)]
        public string VerificationMailTemplate
        {
            get { return (string)base[VerificationMailTemplateProperty]; }
            set { base[VerificationMailTemplateProperty] = value; }
        }

        /// <summary>
        /// Optional; the verification group is the only one with a bcc attribute.
        /// </summary>
        [ConfigurationProperty(VerificationMailBccProperty, IsRequired = false)]
        public string VerificationMailBcc
        {
            get { return (string)base[VerificationMailBccProperty]; }
            set { base[VerificationMailBccProperty] = value; }
        }

        /// <summary>
        /// Defaults to true, as do AllowOnlyToUseHtml, CaseMailUseHtml and UpdateMailUseHtml.
        /// CaseNotificationUseHtml is the only html flag here that defaults to false.
        /// </summary>
        [ConfigurationProperty(VerificationMailUseHtmlProperty, DefaultValue = true, IsRequired = false)]
        public bool VerificationMailUseHtml
        {
            get { return (bool)base[VerificationMailUseHtmlProperty]; }
            set { base[VerificationMailUseHtmlProperty] = value; }
        }

        /// <summary>
        /// Off by default. resolveparent-notify and resolveparent-from are optional strings that
        /// load whatever this switch is set to.
        /// </summary>
        [ConfigurationProperty(ResolveParentProperty, DefaultValue = false, IsRequired = false)]
        public bool ResolveParent
        {
            get { return (bool)base[ResolveParentProperty]; }
            set { base[ResolveParentProperty] = value; }
        }

        [ConfigurationProperty(ResolveParentNotifyProperty, IsRequired = false)]
        public string ResolveParentNotify
        {
            get { return (string)base[ResolveParentNotifyProperty]; }
            set { base[ResolveParentNotifyProperty] = value; }
        }

        [ConfigurationProperty(ResolveParentFromProperty, IsRequired = false)]
        public string ResolveParentFrom
        {
            get { return (string)base[ResolveParentFromProperty]; }
            set { base[ResolveParentFromProperty] = value; }
        }

        /// <summary>
        /// A bool separate from ResolveParent; nothing here requires one to be set when the other
        /// is.
        /// </summary>
        [ConfigurationProperty(ParentAccountMissingProperty, DefaultValue = false, IsRequired = false)]
        public bool ParentAccountMissing
        {
            get { return (bool)base[ParentAccountMissingProperty]; }
            set { base[ParentAccountMissingProperty] = value; }
        }

        [ConfigurationProperty(IgnoreListProperty, IsRequired = false)]
        public string IgnoreList
        {
            get { return (string)base[IgnoreListProperty]; }
            set { base[IgnoreListProperty] = value; }
        }

        /// <summary>
        /// Defaults to false and is read whether or not IgnoreList has a value.
        /// </summary>
        [ConfigurationProperty(MoveIgnoredProperty, DefaultValue = false, IsRequired = false)]
        public bool MoveIgnored
        {
            get { return (bool)base[MoveIgnoredProperty]; }
            set { base[MoveIgnoredProperty] = value; }
        }

        /// <summary>
        /// AllowOnlyTo and AllowOnlyToReply both default to false and are switched independently.
        /// </summary>
        [ConfigurationProperty(AllowOnlyToProperty, DefaultValue = false, IsRequired = false)]
        public bool AllowOnlyTo
        {
            get { return (bool)base[AllowOnlyToProperty]; }
            set { base[AllowOnlyToProperty] = value; }
        }

        [ConfigurationProperty(AllowOnlyToReplyProperty, DefaultValue = false, IsRequired = false)]
        public bool AllowOnlyToReply
        {
            get { return (bool)base[AllowOnlyToReplyProperty]; }
            set { base[AllowOnlyToReplyProperty] = value; }
        }

        [ConfigurationProperty(AllowOnlyToSubjectProperty, IsRequired = false)]
        public string AllowOnlyToSubject
        {
            get { return (string)base[AllowOnlyToSubjectProperty]; }
            set { base[AllowOnlyToSubjectProperty] = value; }
        }

        [ConfigurationProperty(AllowOnlyToTemplateProperty, IsRequired = false)]
        public string AllowOnlyToTemplate
        {
            get { return (string)base[AllowOnlyToTemplateProperty]; }
            set { base[AllowOnlyToTemplateProperty] = value; }
        }

        /// <summary>
        /// AllowOnlyToNotify and AllowOnlyToFrom mirror the notify and from pair used by the
        /// casemail and resolveparent groups, under attributes of their own.
        /// </summary>
        [ConfigurationProperty(AllowOnlyToNotifyProperty, IsRequired = false)]
        public string AllowOnlyToNotify
        {
            get { return (string)base[AllowOnlyToNotifyProperty]; }
            set { base[AllowOnlyToNotifyProperty] = value; }
        }

        [ConfigurationProperty(AllowOnlyToFromProperty, IsRequired = false)]
        public string AllowOnlyToFrom
        {
            get { return (string)base[AllowOnlyToFromProperty]; }
            set { base[AllowOnlyToFromProperty] = value; }
        }

        /// <summary>
        /// Defaults to true, in line with the other html flags except CaseNotificationUseHtml.
        /// </summary>
        [ConfigurationProperty(AllowOnlyToUseHtmlProperty, DefaultValue = true, IsRequired = false)]
        public bool AllowOnlyToUseHtml
        {
            get { return (bool)base[AllowOnlyToUseHtmlProperty]; }
            set { base[AllowOnlyToUseHtmlProperty] = value; }
        }

    }
    

    /// <summary>
    /// Typed wrapper so callers add and remove QueueSetting without casts. The name differs from
    /// the framework base only by its type parameter, which is legal. Keys come from the derived
    /// class's GetElementKey.
    /// </summary>
    public abstract class ConfigurationElementCollection<T> : ConfigurationElementCollection where T : ConfigurationElement
    {
    	/// <summary>
    	/// Passes no comparer, so key matching falls back to the base class default rather than the
    	/// case-insensitive rule that QueueSettingsCollection supplies.
    	/// </summary>
    	protected ConfigurationElementCollection()
    	{
    	}
    	
    	/// <summary>
    	/// The comparer decides key equality for every lookup, add and remove.
    	/// </summary>
    	protected ConfigurationElementCollection(IComparer comparer) : base(comparer)
    	{
    	}
        public void Add(T settings)
        {
           // Uses the collection's duplicate rule. In the default add/remove/clear map, adding a
           // key already present throws. Modifying a read-only collection also throws.
           BaseAdd(settings);
        }

        /// <summary>
        /// Removes every element. Like each mutator in this class, it throws on a read-only
        /// collection.
        /// </summary>
        public void Clear()
        {
            BaseClear();
        }

        public void Remove(string name)
        {
            // The lookup goes through the comparer, so the name matches regardless of case.
            BaseRemove(name);
        }

        public void Remove(T settings)
        {
            // Removes by key, not by reference: any element with the same Name goes, even a
            // different instance.
            BaseRemove(GetElementKey(settings));
        }

        /// <summary>
        /// The index refers to the current order, which closes up after each removal. When several
        /// elements are removed by index from the lowest upward, the elements that move into a
        /// removed position are skipped.
        /// </summary>
        public void RemoveAt(int index)
        {
            BaseRemoveAt(index);
        }

        public int IndexOf(T settings)
        {
            // Returns -1 when the element is not in the collection.
            return BaseIndexOf(settings);
        }

        /// <summary>
        /// Forwards unchanged to the base positional insert; derived collections inherit this as
        /// their override point.
        /// </summary>
        protected override void BaseAdd(int index, ConfigurationElement element)
        {
            base.BaseAdd(index, element);
        }
    }



    /// <summary>
    /// Binds the generic wrapper to QueueSetting; being sealed, it ends this chain of collection
    /// types.
    /// </summary>
    public sealed class QueueSettingsCollection : ConfigurationElementCollection<QueueSetting>
    {
        /// <summary>
        /// Case-insensitive keys, so queue names differing only in case collide.
        /// </summary>
        public QueueSettingsCollection()
            : base(StringComparer.CurrentCultureIgnoreCase)
        {
        }

        /// <summary>
        /// The new element has no Name yet, so its key exists only after the reader has applied the
        /// name attribute.
        /// </summary>
        protected override ConfigurationElement CreateNewElement()
        {
            // Called once per queue entry while the section is read.
            return new QueueSetting();
        }

        /// <summary>
        /// Presets Name to elementName through the QueueSetting constructor, so the element has a
        /// key before any attributes are read.
        /// </summary>
        protected override ConfigurationElement CreateNewElement(string elementName)
        {
            return new QueueSetting(elementName);
        }

        /// <summary>
        /// The cast assumes every element is a QueueSetting, which both factories above and the
        /// typed Add keep true.
        /// </summary>
        protected override object GetElementKey(ConfigurationElement element)
        {
            // Must stay in step with the IsKey attribute on Name. A different key would let
            // lookups and duplicate checks disagree with the config schema.
            return ((QueueSetting)element).Name;
        }
    }
}
