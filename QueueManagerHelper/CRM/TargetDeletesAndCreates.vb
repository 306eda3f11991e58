#Region "Imports"

Imports System.ComponentModel

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

#End Region

Namespace QueueManager.Helper.CRM

#Region "New entities"

    ''' <summary>
    ''' XmlType sets only the namespace, so the XML type name is the class name itself. Renaming the
    ''' class or changing the namespace changes what the service receives.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetDeleteBulkOperation
        Inherits TargetDelete

        ''' <summary>
        ''' Guid is a value type, so this field is never Nothing and EntityId is always written,
        ''' even when no caller set it.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create instances when reading.
        ''' Keep this one if constructors with parameters are added.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The value reaches the XML only because this property is public with both Get and Set.
        ''' With no XmlElement attribute, the element name is the property name, so renaming it
        ''' changes the message.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' Guid is a structure, so the caller gets its own copy of the id. Changing that
                ' copy leaves the stored value as it was.
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' Any Guid is stored as given, with no check. On write, XmlSerializer puts it in
                ' the EntityId element as hyphenated text of 36 characters: 32 hex digits grouped
                ' 8-4-4-4-12.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class has the same shape as TargetDeleteBulkOperation. The two differ only in class
    ''' name, and that name is what tells them apart in the XML.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class TargetDeleteBulkDeleteOperation
        Inherits TargetDelete

        ''' <summary>
        ''' As a value type, this field starts at the default Guid. An EntityId element is therefore
        ''' produced for every instance, whether or not a caller assigned one.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this empty constructor. The class-level
        ''' DebuggerStepThrough does the same for the property accessors.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The public Get and Set keep EntityId in the XML. If either accessor stops being public,
        ''' XmlSerializer drops the element both when writing and when reading.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' The value is returned exactly as last assigned. If it was never set, the default
                ' Guid comes back.
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' When XML is read, XmlSerializer calls this setter with the parsed element text.
                ' Text that does not parse as a Guid makes Deserialize throw before this line
                ' runs.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class holds the same single EntityId as the other TargetDelete subclasses shown. Only
    ''' the class name says which kind of record the id belongs to.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetDeleteAttributeMap
        Inherits TargetDelete

        ''' <summary>
        ''' One Guid per instance means one delete request object names one record. Deleting several
        ''' records takes several instances.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' XmlSerializer calls this parameterless constructor first and only then assigns EntityId
        ''' from the incoming element. Removing it breaks reading this type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Every TargetDelete subclass shown uses the element name EntityId. The receiver tells
        ''' this one apart only by the xsi:type value naming TargetDeleteAttributeMap.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' The id is returned unchanged. No lookup or validation happens here.
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' The last assignment wins. Setting the property twice before serializing sends
                ' only the second id.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The class name must stay as it is because it becomes the XML type name. EntityId alone
    ''' carries no record kind.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetDeleteAsyncOperation
        Inherits TargetDelete

        ''' <summary>
        ''' Like the other delete classes, this holds a bare Guid. Nothing in the instance checks
        ''' that the id really belongs to the kind of record its class name states.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' The body is empty, so a new instance carries the default Guid until EntityId is
        ''' assigned.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element is written in the namespace given by XmlType on the class. A change to that
        ''' namespace alters the element the service gets.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' The getter returns a copy of the Guid, since Guid is a value type.
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' No validation runs, so whatever id is stored here is the one the request names.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the id of one record to delete under the XML type name TargetDeleteAppointment. The
    ''' Serializable attribute matters only for runtime serialization, because XmlSerializer ignores
    ''' it.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetDeleteAppointment
        Inherits TargetDelete

        ''' <summary>
        ''' Being a Guid, the field can never be Nothing. A freshly built instance still serializes
        ''' an EntityId element holding the default value.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' Deserialization needs this constructor. Keep it public and parameterless.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' When an instance sits in a member declared as TargetDelete, XmlSerializer writes
        ''' xsi:type="TargetDeleteAppointment" on that member's element. It succeeds only if
        ''' TargetDelete names this class in an XmlInclude attribute, as TargetCreate does for its
        ''' subclasses.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' Plain read of the stored id, with no side effects.
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' Assigning a new id replaces the old one. No history or list of ids is kept.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds one record id for deletion, sent with the XML type name
    ''' TargetDeleteAnnualFiscalCalendar. The class name must not change, or the xsi:type value the
    ''' service sees changes with it.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetDeleteAnnualFiscalCalendar
        Inherits TargetDelete

        ''' <summary>
        ''' Default-initialized Guid, so an unset instance still produces an EntityId element.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' This is the constructor XmlSerializer invokes when it meets
        ''' xsi:type="TargetDeleteAnnualFiscalCalendar" in incoming XML.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name comes from the property name, giving an EntityId child inside the
        ''' element typed TargetDeleteAnnualFiscalCalendar.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' The value is stored without checks, and the same path is used when XML is read
                ' back.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sends a single record id for deletion under the XML type name TargetDeleteAnnotation. Its
    ''' shape matches every other TargetDelete subclass shown.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class TargetDeleteAnnotation
        Inherits TargetDelete

        ''' <summary>
        ''' The field is never Nothing, so EntityId is written even for an instance built with only
        ''' the constructor.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' XmlSerializer creates the object through this empty constructor, then fills EntityId.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Only the xsi:type on the enclosing element separates this EntityId from the identically
        ''' named elements of the other delete classes.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' The setter stores the given id as is. Reading XML calls it once per EntityId
                ' element found.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps the id of one record to delete, carried under the XML type name
    ''' TargetDeleteActivityMimeAttachment. As with the other delete classes, the id travels alone,
    ''' with no name or other fields.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class TargetDeleteActivityMimeAttachment
        Inherits TargetDelete

        ''' <summary>
        ''' The Guid field defaults to its zero-initialized value and is written out whether or not
        ''' it was set.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' A public parameterless constructor must stay here for deserialization to create the
        ''' object.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Renaming this property renames the XML element. The service then receives no EntityId
        ''' for this type.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' The value is stored directly, with no conversion.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Like the other TargetDelete subclasses here, this class sends only the id. The class name
    ''' alone says that the record is an account.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetDeleteAccount
        Inherits TargetDelete

        ''' <summary>
        ''' The field holds the only data sent for this delete. Its Guid type keeps it from ever
        ''' being Nothing.
        ''' </summary>
        Private entityIdField As System.Guid

        ''' <summary>
        ''' The empty body means a new instance has the default id until a caller assigns one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' For an instance in a member declared as TargetDelete, the output is that member's
        ''' element with xsi:type="TargetDeleteAccount" and one EntityId child.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' The last value assigned before serialization is the one sent.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlSerializer accepts a subclass where TargetCreate is the declared type only if that
    ''' subclass is named in one of these XmlInclude attributes. An unlisted subclass makes
    ''' serialization throw InvalidOperationException. A new TargetCreate subclass therefore needs
    ''' its own XmlInclude line here. The order of the attributes, including where XmlType sits
    ''' among them, has no effect.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateProductPriceLevel)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateBusinessTask)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateBusinessUnit)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateBusinessUnitNewsArticle)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCalendar)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCampaign)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCampaignActivity)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCampaignResponse)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateColumnMapping)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCompetitor)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateConstraintBasedGroup)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateContact)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateContract)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateContractDetail)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateContractTemplate)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCustomerAddress)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCustomerOpportunityRole)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateCustomerRelationship)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateDiscount)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateDiscountType)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateDuplicateRule)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateDuplicateRuleCondition)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateDynamic)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateEmail)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateEquipment)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateFax)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateFixedMonthlyFiscalCalendar)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateImport)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateAttributeMap)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateImportFile)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateImportJob)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateImportMap)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateIncident)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateIncidentResolution)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateInvoice)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateInvoiceDetail)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateIsvConfig)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateKbArticle)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateKbArticleComment)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateKbArticleTemplate)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateLead)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateLetter)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateList)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateLookUpMapping)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateMailMergeTemplate)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateMind_TimeReport)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateMonthlyFiscalCalendar)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateOpportunity)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateOpportunityClose)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateOpportunityProduct)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateOrderClose)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateOrganizationUI)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateOwnerMapping)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreatePhoneCall)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreatePickListMapping)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreatePluginAssembly)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreatePluginType)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreatePriceLevel)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateProduct)), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateQuarterlyFiscalCalendar)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateQueue)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateQuote)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateQuoteClose)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateQuoteDetail)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateRelationshipRole)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateRelationshipRoleMap)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateReport)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateReportCategory)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateReportEntity)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateReportVisibility)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateResourceSpec)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateRole)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSalesLiterature)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSalesLiteratureItem)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSalesOrder)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSalesOrderDetail)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSavedQuery)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSdkMessageProcessingStep)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSdkMessageProcessingStepImage)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSdkMessageProcessingStepSecureConfig)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSemiAnnualFiscalCalendar)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateService)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateServiceAppointment)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSite)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSubject)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateSystemUser)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTask)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTeam)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTemplate)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTerritory)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTransactionCurrency)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTransformationMapping)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateTransformationParameterMapping)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateUoM)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateUoMSchedule)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateUserQuery)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateWebWizard)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateWizardAccessPrivilege)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateWizardPage)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateWorkflow)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateWorkflowDependency)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateWorkflowLog)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateImportData)), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateAccount)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateActivityMimeAttachment)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateAnnotation)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateAnnualFiscalCalendar)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateAppointment)), _
     System.Xml.Serialization.XmlInclude(GetType(TargetCreateAsyncOperation))> _
    Public MustInherit Class TargetCreate

        ''' <summary>
        ''' The class is MustInherit, so neither callers nor XmlSerializer can create it. Incoming
        ''' XML for a TargetCreate member must carry an xsi:type that names one of the included
        ''' subclasses.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' This class wraps one workflowlog record for a create request. It is listed in TargetCreate's
    ''' XmlInclude attributes, and that entry is what allows it to be sent as a TargetCreate.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetCreateWorkflowLog
        Inherits TargetCreate

        ''' <summary>
        ''' This is a reference type, so it stays Nothing until it is set. With no IsNullable
        ''' setting, XmlSerializer then leaves the element out rather than writing an explicit nil.
        ''' </summary>
        Private workflowLogField As workflowlog

        ''' <summary>
        ''' The constructor leaves workflowLogField at Nothing. A caller must assign WorkflowLog
        ''' before sending, or the create request carries no record.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' VB names are case-insensitive, so the property WorkflowLog and the type workflowlog are
        ''' the same identifier. The As clause compiles because only types are looked up there.
        ''' Inside this class, a bare workflowlog in an expression means the property, so the type
        ''' needs its namespace there.
        ''' </summary>
        Public Property WorkflowLog() As workflowlog
            Get
                ' Returns whatever was last assigned, or Nothing if the property was never set.
                Return Me.workflowLogField
            End Get
            Set(ByVal value As workflowlog)
                ' Assigning Nothing clears the record, and the next serialization omits the
                ' WorkflowLog element.
                Me.workflowLogField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The property name WorkflowDependency becomes the child element name. The class name becomes
    ''' the xsi:type value.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetCreateWorkflowDependency
        Inherits TargetCreate

        ''' <summary>
        ''' While Nothing, no WorkflowDependency element is written. Reading XML that lacks the
        ''' element leaves this field at Nothing.
        ''' </summary>
        Private workflowDependencyField As workflowdependency

        ''' <summary>
        ''' When XmlSerializer reads xsi:type="TargetCreateWorkflowDependency", it calls this
        ''' constructor and then the WorkflowDependency setter.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Inside this class, the bare name workflowdependency in an expression resolves to this
        ''' property, not the type, because VB ignores case.
        ''' </summary>
        Public Property WorkflowDependency() As workflowdependency
            Get
                Return Me.workflowDependencyField
            End Get
            Set(ByVal value As workflowdependency)
                ' The record is stored as passed in, with no checks on its contents.
                Me.workflowDependencyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The property Workflow and the type workflow differ only in case. In expressions inside this
    ''' class the name resolves to the property, not the type.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateWorkflow
        Inherits TargetCreate

        ''' <summary>
        ''' The field stays Nothing until it is set, and then no Workflow element is written.
        ''' </summary>
        Private workflowField As workflow

        ''' <summary>
        ''' The class only works once Workflow is assigned, because the constructor sets nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The record appears as a Workflow child element of the element whose xsi:type is
        ''' TargetCreateWorkflow.
        ''' </summary>
        Public Property Workflow() As workflow
            Get
                Return Me.workflowField
            End Get
            Set(ByVal value As workflow)
                ' Each assignment replaces the single record. An instance cannot carry more than
                ' one workflow.
                Me.workflowField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one wizardpage record for a create request. It can stand where TargetCreate is
    ''' declared only because TargetCreate lists it with XmlInclude.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateWizardPage
        Inherits TargetCreate

        ''' <summary>
        ''' Stays Nothing until assigned, and while Nothing no WizardPage element is written.
        ''' </summary>
        Private wizardPageField As wizardpage

        ''' <summary>
        ''' XmlSerializer needs this public parameterless constructor to build the object when
        ''' reading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property WizardPage and the type wizardpage share one VB name. In expressions inside
        ''' this class, the bare name means the property.
        ''' </summary>
        Public Property WizardPage() As wizardpage
            Get
                Return Me.wizardPageField
            End Get
            Set(ByVal value As wizardpage)
                ' The setter stores the record as given. XmlSerializer also uses it to fill the
                ' instance from incoming XML.
                Me.wizardPageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries one wizardaccessprivilege record under the XML type name
    ''' TargetCreateWizardAccessPrivilege. Renaming the class breaks the match with that name.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateWizardAccessPrivilege
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing by default. Leaving it unset yields a create element with no record child.
        ''' </summary>
        Private wizardAccessPrivilegeField As wizardaccessprivilege

        ''' <summary>
        ''' The empty constructor gives an instance with no record until WizardAccessPrivilege is
        ''' set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name is the property name, WizardAccessPrivilege. It must keep both a public
        ''' Get and a public Set to be serialized.
        ''' </summary>
        Public Property WizardAccessPrivilege() As wizardaccessprivilege
            Get
                Return Me.wizardAccessPrivilegeField
            End Get
            Set(ByVal value As wizardaccessprivilege)
                ' The last record assigned before serialization is the one sent.
                Me.wizardAccessPrivilegeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Like every TargetCreate subclass shown, this class carries exactly one record. The property
    ''' must keep a public Set, or XmlSerializer skips it.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetCreateWebWizard
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing until assigned. Serialization then leaves the WebWizard element out entirely.
        ''' </summary>
        Private webWizardField As webwizard

        ''' <summary>
        ''' Deserialization calls this constructor when the xsi:type value is TargetCreateWebWizard.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property WebWizard and the type webwizard share one VB name. Use the type's
        ''' namespace in expressions inside this class.
        ''' </summary>
        Public Property WebWizard() As webwizard
            Get
                Return Me.webWizardField
            End Get
            Set(ByVal value As webwizard)
                Me.webWizardField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one userquery record for a create request. For example, with UserQuery set and the
    ''' instance in a member declared as TargetCreate, that member's element gets
    ''' xsi:type="TargetCreateUserQuery" and one UserQuery child.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateUserQuery
        Inherits TargetCreate

        ''' <summary>
        ''' Remains Nothing until set, and then no UserQuery element is produced.
        ''' </summary>
        Private userQueryField As userquery

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The case-insensitive name UserQuery refers to both this property and the type userquery.
        ''' Inside the class, expressions resolve it to the property.
        ''' </summary>
        Public Property UserQuery() As userquery
            Get
                Return Me.userQueryField
            End Get
            Set(ByVal value As userquery)
                ' The record is stored without validation.
                Me.userQueryField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries one uomschedule record under the XML type name TargetCreateUoMSchedule. It depends
    ''' on the matching XmlInclude entry on TargetCreate.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433")> _
    Public Class TargetCreateUoMSchedule
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing by default, in which case the create request has no UoMSchedule child.
        ''' </summary>
        Private uoMScheduleField As uomschedule

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name UoMSchedule comes straight from the property name, so its casing
        ''' matters in the XML even though VB ignores it.
        ''' </summary>
        Public Property UoMSchedule() As uomschedule
            Get
                Return Me.uoMScheduleField
            End Get
            Set(ByVal value As uomschedule)
                Me.uoMScheduleField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The property UoM and the type uom share one VB name. Refer to the type with its namespace in
    ''' expressions inside this class.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433")> _
    Public Class TargetCreateUoM
        Inherits TargetCreate

        ''' <summary>
        ''' While Nothing, no UoM element is written for this instance.
        ''' </summary>
        Private uoMField As uom

        ''' <summary>
        ''' XmlSerializer creates the object with this constructor and then calls the UoM setter.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element is named UoM with exactly this casing. XML names are case-sensitive even
        ''' though VB names are not.
        ''' </summary>
        Public Property UoM() As uom
            Get
                Return Me.uoMField
            End Get
            Set(ByVal value As uom)
                Me.uoMField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The long property name is the element name as written. Shortening it changes the XML the
    ''' service receives.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433")> _
    Public Class TargetCreateTransformationParameterMapping
        Inherits TargetCreate

        ''' <summary>
        ''' Stays Nothing until assigned, and then the element is omitted.
        ''' </summary>
        Private transformationParameterMappingField As transformationparametermapping

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Inside this class, the bare name transformationparametermapping in an expression means
        ''' this property, so the type needs its namespace there.
        ''' </summary>
        Public Property TransformationParameterMapping() As transformationparametermapping
            Get
                Return Me.transformationParameterMappingField
            End Get
            Set(ByVal value As transformationparametermapping)
                Me.transformationParameterMappingField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one transformationmapping record for a create request, sent with the xsi:type
    ''' TargetCreateTransformationMapping.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class TargetCreateTransformationMapping
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing until set, and then no TransformationMapping element is written.
        ''' </summary>
        Private transformationMappingField As transformationmapping

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property and the type transformationmapping share one VB name. Only the As clauses
        ''' here resolve it as the type.
        ''' </summary>
        Public Property TransformationMapping() As transformationmapping
            Get
                Return Me.transformationMappingField
            End Get
            Set(ByVal value As transformationmapping)
                Me.transformationMappingField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries one transactioncurrency record for a create request. XmlSerializer accepts it where
    ''' TargetCreate is declared because of its XmlInclude entry there.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateTransactionCurrency
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing by default, which produces a create element without a TransactionCurrency child.
        ''' </summary>
        Private transactionCurrencyField As transactioncurrency

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name is TransactionCurrency. Renaming the property changes what the service
        ''' receives.
        ''' </summary>
        Public Property TransactionCurrency() As transactioncurrency
            Get
                Return Me.transactionCurrencyField
            End Get
            Set(ByVal value As transactioncurrency)
                Me.transactionCurrencyField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one territory record, sent under the XML type name TargetCreateTerritory.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetCreateTerritory
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing until assigned, and then no Territory element is written.
        ''' </summary>
        Private territoryField As territory

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property Territory and the type territory are one VB identifier, so refer to the
        ''' type with its namespace in expressions inside this class.
        ''' </summary>
        Public Property Territory() As territory
            Get
                Return Me.territoryField
            End Get
            Set(ByVal value As territory)
                Me.territoryField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries one template record for a create request, identified in the XML by
    ''' xsi:type="TargetCreateTemplate".
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class TargetCreateTemplate
        Inherits TargetCreate

        ''' <summary>
        ''' Left as Nothing, the request has no Template element.
        ''' </summary>
        Private templateField As template

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Inside this class, the bare name template in an expression resolves to this property,
        ''' not the type.
        ''' </summary>
        Public Property Template() As template
            Get
                Return Me.templateField
            End Get
            Set(ByVal value As template)
                Me.templateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one team record. When read back, the xsi:type value TargetCreateTeam selects this
    ''' class, then the constructor and the Team setter run in that order.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetCreateTeam
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing by default, and then no Team element is written.
        ''' </summary>
        Private teamField As team

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property Team and the type team share one VB name. Only the As clauses here resolve
        ''' it as the type.
        ''' </summary>
        Public Property Team() As team
            Get
                Return Me.teamField
            End Get
            Set(ByVal value As team)
                Me.teamField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The property Task and the type task are one identifier in VB. Only the As clauses here
    ''' resolve it as the type.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class TargetCreateTask
        Inherits TargetCreate

        ''' <summary>
        ''' Stays Nothing until set, and then the Task element is left out.
        ''' </summary>
        Private taskField As task

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name is Task, the same as the property name.
        ''' </summary>
        Public Property Task() As task
            Get
                Return Me.taskField
            End Get
            Set(ByVal value As task)
                Me.taskField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Leaving SystemUser as Nothing sends a create request with no record element in it.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class TargetCreateSystemUser
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing until assigned. A caller must set SystemUser for the request to carry a record.
        ''' </summary>
        Private systemUserField As systemuser

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Inside this class, the bare name systemuser in an expression refers to this property, so
        ''' the type needs its namespace there.
        ''' </summary>
        Public Property SystemUser() As systemuser
            Get
                Return Me.systemUserField
            End Get
            Set(ByVal value As systemuser)
                Me.systemUserField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one subject record, sent under the XML type name TargetCreateSubject. It depends on
    ''' the matching XmlInclude entry on TargetCreate.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateSubject
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing by default, and then no Subject element is written.
        ''' </summary>
        Private subjectField As subject

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property Subject and the type subject are one VB identifier. In expressions inside
        ''' this class, the name means the property.
        ''' </summary>
        Public Property Subject() As subject
            Get
                Return Me.subjectField
            End Get
            Set(ByVal value As subject)
                Me.subjectField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries one site record for a create request, identified by xsi:type="TargetCreateSite".
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateSite
        Inherits TargetCreate

        ''' <summary>
        ''' Left as Nothing, the Site element is omitted.
        ''' </summary>
        Private siteField As site

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Inside this class, the bare name site in an expression means this property, so refer to
        ''' the type with its namespace.
        ''' </summary>
        Public Property Site() As site
            Get
                Return Me.siteField
            End Get
            Set(ByVal value As site)
                Me.siteField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps one serviceappointment record for a create request. The class name is the xsi:type
    ''' value the service reads.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateServiceAppointment
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing until set, and then no ServiceAppointment element appears.
        ''' </summary>
        Private serviceAppointmentField As serviceappointment

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name ServiceAppointment comes from this property name. Renaming it changes
        ''' the message.
        ''' </summary>
        Public Property ServiceAppointment() As serviceappointment
            Get
                Return Me.serviceAppointmentField
            End Get
            Set(ByVal value As serviceappointment)
                Me.serviceAppointmentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The property Service and the type service share one name. Use the type's namespace in
    ''' expressions inside this class.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "2.0.50727.1433"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class TargetCreateService
        Inherits TargetCreate

        ''' <summary>
        ''' Nothing by default. An unset instance sends a create element with no Service child.
        ''' </summary>
        Private serviceField As service

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The element name is Service. The xsi:type TargetCreateService on the enclosing element
        ''' tells the reader which class to build.
        ''' </summary>
        Public Property Service() As service
            Get
                Return Me.serviceField
            End Get
            Set(ByVal value As service)
                ' The setter stores the record without checks. Deserialization calls it after the
                ' parameterless constructor.
                Me.serviceField = value
            End Set
        End Property
    End Class

#End Region

End Namespace
