' Defines XML-serializable payload classes in the CRM 2007 web-services namespace. An abstract
' compound base has no members of its own and lists five derived types through XmlInclude, so the
' XmlSerializer accepts any of them where the base type is declared. Each create target derives
' from TargetCreate and carries a single entity object through one public read/write property
' backed by a private field. Nothing here runs logic or needs a call order: data goes in through a
' setter, and comes out when the serializer reads the public properties and writes an element
' named after each one.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM

#Region "Compound Targets"

    ''' <summary>
    ''' MustInherit means this class can't be created with New, so a value of this type is always
    ''' one of its subclasses. The XmlInclude list names the five derived types the serializer will
    ''' accept in its place. For example, a property declared as TargetCompound that holds a
    ''' TargetCompoundQuote is written with xsi:type="TargetCompoundQuote", and on reading, that
    ''' attribute picks the class to build. A new derived type must be added to this list, or
    ''' serializing it through the base type fails.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <XmlInclude(GetType(TargetCompoundSalesOrder)), XmlInclude(GetType(TargetCompoundQuote)), XmlInclude(GetType(TargetCompoundInvoice)), XmlInclude(GetType(TargetCompoundDuplicateRule)), XmlInclude(GetType(TargetCompoundDynamic))> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public MustInherit Class TargetCompound
    End Class

#End Region

#Region "Create Targets"

    ''' <summary>
    ''' Wraps one kbarticle in a TargetCreate subclass. The XmlType namespace is written on this
    ''' type's elements, so it must match the service schema or elements read back won't match these
    ''' classes.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateKbArticle
        Inherits TargetCreate

        ''' <summary>
        ''' This is the backing store for KbArticle. Runtime serialization enabled by Serializable
        ''' captures this private field, while the XmlSerializer reaches it only through the public
        ''' property.
        ''' </summary>
        Private kbArticleField As kbarticle

        ''' <summary>
        ''' The element name comes from the property name, so the XML carries a KbArticle element.
        ''' Renaming the property changes the wire format.
        ''' </summary>
        Public Property KbArticle() As kbarticle
            Get
                Return Me.kbArticleField
            End Get
            Set(ByVal value As kbarticle)
                ' Nothing is validated and no null check is made. The getter returns whatever was
                ' last stored here, or the field's default before any set.
                Me.kbArticleField = value
            End Set
        End Property
    End Class

  ''' <summary>
  ''' The trailing underscore joins the attribute block to the class declaration on the next line.
  ''' Without it the attributes would no longer belong to TargetCreateIsvConfig, and the namespace
  ''' and XmlType settings would be lost.
  ''' </summary>
  <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> _
  Public Class TargetCreateIsvConfig
    Inherits TargetCreate

    ''' <summary>
    ''' This field keeps its default until IsvConfig is set. Nothing here creates an isvconfig on
    ''' demand.
    ''' </summary>
    Private isvConfigField As isvconfig

  Public Property IsvConfig() As isvconfig
      Get
        Return Me.isvConfigField
      End Get
      Set(ByVal value As isvconfig)
        Me.isvConfigField = value
      End Set
    End Property
  End Class

    ''' <summary>
    ''' The class declares no constructor, so VB supplies a public parameterless one. The
    ''' XmlSerializer needs that constructor to build the object before it assigns InvoiceDetail
    ''' from the matching element.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateInvoiceDetail
        Inherits TargetCreate

        Private invoiceDetailField As invoicedetail

        ''' <summary>
        ''' During deserialization the serializer builds the invoicedetail from the InvoiceDetail
        ''' element and then calls this setter. If the element is absent, the setter is never called
        ''' and the field keeps its default.
        ''' </summary>
        Public Property InvoiceDetail() As invoicedetail
            Get
                Return Me.invoiceDetailField
            End Get
            Set(ByVal value As invoicedetail)
                Me.invoiceDetailField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlSerializer writes members inherited from TargetCreate before Invoice, because it emits
    ''' base-class members ahead of derived ones.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateInvoice
        Inherits TargetCreate

        Private invoiceField As invoice

        Public Property Invoice() As invoice
            Get
                Return Me.invoiceField
            End Get
            Set(ByVal value As invoice)
                Me.invoiceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Works like the other create targets: set IncidentResolution, then pass the object anywhere a
    ''' TargetCreate is expected, since it inherits that type.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateIncidentResolution
        Inherits TargetCreate

        ''' <summary>
        ''' Under Option Strict On, only an incidentresolution, or a type that widens to it, can be
        ''' stored here without an explicit conversion.
        ''' </summary>
        Private incidentResolutionField As incidentresolution

        Public Property IncidentResolution() As incidentresolution
            Get
                Return Me.incidentResolutionField
            End Get
            Set(ByVal value As incidentresolution)
                Me.incidentResolutionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over the Incident accessors instead of into
    ''' them. Stepping through calling code therefore doesn't stop in these one-line bodies.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateIncident
        Inherits TargetCreate

        Private incidentField As incident

        Public Property Incident() As incident
            Get
                Return Me.incidentField
            End Get
            Set(ByVal value As incident)
                Me.incidentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' DesignerCategory("code") makes Visual Studio open this class in the code editor rather than
    ''' a component designer.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateImportMap
        Inherits TargetCreate

        Private importMapField As importmap

        Public Property ImportMap() As importmap
            Get
                Return Me.importMapField
            End Get
            Set(ByVal value As importmap)
                Me.importMapField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' GeneratedCode marks this class as tool output. Analysis tools can use that mark to treat it
    ''' separately from hand-written code.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateImportJob
        Inherits TargetCreate

        Private importJobField As importjob

        Public Property ImportJob() As importjob
            Get
                Return Me.importJobField
            End Get
            Set(ByVal value As importjob)
                Me.importJobField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Serializable lets runtime formatters copy this object field by field, including
    ''' importFileField and any fields of TargetCreate. That works only if each of those field types
    ''' is serializable too.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateImportFile
        Inherits TargetCreate

        Private importFileField As importfile

        Public Property ImportFile() As importfile
            Get
                Return Me.importFileField
            End Get
            Set(ByVal value As importfile)
                Me.importFileField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateImportData
        Inherits TargetCreate

        Private importDataField As importdata

        ''' <summary>
        ''' VB is case-insensitive, so the property ImportData and the type importdata share one
        ''' name. The As clauses still resolve to the type, because a type is expected in that
        ''' position.
        ''' </summary>
        Public Property ImportData() As importdata
            Get
                Return Me.importDataField
            End Get
            Set(ByVal value As importdata)
                Me.importDataField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateImport
        Inherits TargetCreate

        Private importField As import

        ''' <summary>
        ''' The same case-insensitive sharing applies here: the property Import and the type import
        ''' have one name, and the serializer writes an element named Import.
        ''' </summary>
        Public Property Import() As import
            Get
                Return Me.importField
            End Get
            Set(ByVal value As import)
                Me.importField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateFixedMonthlyFiscalCalendar
        Inherits TargetCreate

        Private fixedMonthlyFiscalCalendarField As fixedmonthlyfiscalcalendar

        ''' <summary>
        ''' The serializer includes this property because it is Public and has both Get and Set. A
        ''' read-only property of this kind would be skipped in the XML.
        ''' </summary>
        Public Property FixedMonthlyFiscalCalendar() As fixedmonthlyfiscalcalendar
            Get
                Return Me.fixedMonthlyFiscalCalendarField
            End Get
            Set(ByVal value As fixedmonthlyfiscalcalendar)
                Me.fixedMonthlyFiscalCalendarField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Nothing in this class checks the equipment it carries. The getter hands back exactly what
    ''' the setter stored.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateEquipment
        Inherits TargetCreate

        Private equipmentField As equipment

        Public Property Equipment() As equipment
            Get
                Return Me.equipmentField
            End Get
            Set(ByVal value As equipment)
                Me.equipmentField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateEmail
        Inherits TargetCreate

        Private emailField As email

        ''' <summary>
        ''' The Email property gives the outer element its name. The child content comes from the
        ''' public members of the email type.
        ''' </summary>
        Public Property Email() As email
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As email)
                Me.emailField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Unlike TargetCompound, this class is concrete. It can be created with New and then filled by
    ''' assigning DuplicateRuleCondition.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateDuplicateRuleCondition
        Inherits TargetCreate

        Private duplicateRuleConditionField As duplicaterulecondition

        Public Property DuplicateRuleCondition() As duplicaterulecondition
            Get
                Return Me.duplicateRuleConditionField
            End Get
            Set(ByVal value As duplicaterulecondition)
                Me.duplicateRuleConditionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' XmlType sets only the namespace, so the XML type name stays TargetCreateDiscountType.
    ''' Renaming the class would change the xsi:type value written for it wherever it appears as a
    ''' derived type.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateDiscountType
        Inherits TargetCreate

        Private discountTypeField As discounttype

        Public Property DiscountType() As discounttype
            Get
                Return Me.discountTypeField
            End Get
            Set(ByVal value As discounttype)
                Me.discountTypeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Option Strict On rejects late binding, and Option Explicit On requires declared variables.
    ''' Any access to Discount is therefore checked at compile time.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateDiscount
        Inherits TargetCreate

        Private discountField As discount

        Public Property Discount() As discount
            Get
                Return Me.discountField
            End Get
            Set(ByVal value As discount)
                Me.discountField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCustomerRelationship
        Inherits TargetCreate

        Private customerRelationshipField As customerrelationship

        ''' <summary>
        ''' Reading CustomerRelationship has no side effects, so the serializer or a caller can call
        ''' the getter any number of times.
        ''' </summary>
        Public Property CustomerRelationship() As customerrelationship
            Get
                Return Me.customerRelationshipField
            End Get
            Set(ByVal value As customerrelationship)
                Me.customerRelationshipField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCustomerOpportunityRole
        Inherits TargetCreate

        Private customerOpportunityRoleField As customeropportunityrole

        Public Property CustomerOpportunityRole() As customeropportunityrole
            Get
                Return Me.customerOpportunityRoleField
            End Get
            Set(ByVal value As customeropportunityrole)
                ' The setter overwrites any earlier value without notice. Assigning twice keeps
                ' only the second customeropportunityrole.
                Me.customerOpportunityRoleField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Nothing here requires CustomerAddress to be set before the object is used or serialized.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCustomerAddress
        Inherits TargetCreate

        Private customerAddressField As customeraddress

        Public Property CustomerAddress() As customeraddress
            Get
                Return Me.customerAddressField
            End Get
            Set(ByVal value As customeraddress)
                Me.customerAddressField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The class and its ContractTemplate element are both qualified by the namespace given in
    ''' XmlType when written.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateContractTemplate
        Inherits TargetCreate

        Private contractTemplateField As contracttemplate

        Public Property ContractTemplate() As contracttemplate
            Get
                Return Me.contractTemplateField
            End Get
            Set(ByVal value As contracttemplate)
                Me.contractTemplateField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class shows the full pattern for a create target: derive from TargetCreate, add one
    ''' private field, and expose it through a read/write property with the same attributes.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateContractDetail
        Inherits TargetCreate

        Private contractDetailField As contractdetail

        Public Property ContractDetail() As contractdetail
            Get
                Return Me.contractDetailField
            End Get
            Set(ByVal value As contractdetail)
                Me.contractDetailField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateContract
        Inherits TargetCreate

        ''' <summary>
        ''' The field is Private, so only the Contract property reads or writes it.
        ''' </summary>
        Private contractField As contract

        Public Property Contract() As contract
            Get
                Return Me.contractField
            End Get
            Set(ByVal value As contract)
                Me.contractField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Example: a New TargetCreateContact with Contact set to a contact object serializes to an
    ''' element holding a Contact child, whose content is the contact's public members.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateContact
        Inherits TargetCreate

        Private contactField As contact

        Public Property Contact() As contact
            Get
                Return Me.contactField
            End Get
            Set(ByVal value As contact)
                Me.contactField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCompetitor
        Inherits TargetCreate

        Private competitorField As competitor

        Public Property Competitor() As competitor
            Get
                ' The getter returns the same field the setter wrote, with no conversion in
                ' between.
                Return Me.competitorField
            End Get
            Set(ByVal value As competitor)
                Me.competitorField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The class keeps no state besides the inherited members and this one columnmapping. Reusing
    ''' an instance just replaces the payload.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateColumnMapping
        Inherits TargetCreate

        Private columnMappingField As columnmapping

        Public Property ColumnMapping() As columnmapping
            Get
                Return Me.columnMappingField
            End Get
            Set(ByVal value As columnmapping)
                Me.columnMappingField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Only the CampaignResponse property and members inherited from TargetCreate take part in XML
    ''' output. The private field is reached through the property.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCampaignResponse
        Inherits TargetCreate

        Private campaignResponseField As campaignresponse

        Public Property CampaignResponse() As campaignresponse
            Get
                Return Me.campaignResponseField
            End Get
            Set(ByVal value As campaignresponse)
                Me.campaignResponseField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' All types in this file use the same XmlType namespace. They all resolve against that one
    ''' schema namespace when read back.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCampaignActivity
        Inherits TargetCreate

        Private campaignActivityField As campaignactivity

        Public Property CampaignActivity() As campaignactivity
            Get
                Return Me.campaignActivityField
            End Get
            Set(ByVal value As campaignactivity)
                Me.campaignActivityField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCampaign
        Inherits TargetCreate

        Private campaignField As campaign

        ''' <summary>
        ''' Like the other properties here, Campaign raises no change notification. Code that caches
        ''' the value won't see later assignments unless it reads again.
        ''' </summary>
        Public Property Campaign() As campaign
            Get
                Return Me.campaignField
            End Get
            Set(ByVal value As campaign)
                Me.campaignField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateCalendar
        Inherits TargetCreate

        ''' <summary>
        ''' The name calendar is used as the type here as it stands. Member names are scoped to this
        ''' class, so the property Calendar doesn't clash with other Calendar types the imports
        ''' might bring in.
        ''' </summary>
        Private calendarField As calendar

        Public Property Calendar() As calendar
            Get
                Return Me.calendarField
            End Get
            Set(ByVal value As calendar)
                Me.calendarField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This is one more create target with a single payload. BusinessUnit is the only member it
    ''' adds to TargetCreate.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateBusinessUnit
        Inherits TargetCreate

        Private businessUnitField As businessunit

        Public Property BusinessUnit() As businessunit
            Get
                Return Me.businessUnitField
            End Get
            Set(ByVal value As businessunit)
                Me.businessUnitField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateBusinessTask
        Inherits TargetCreate

        Private businessTaskField As businesstask

        ''' <summary>
        ''' If BusinessTask is left unset, the object still serializes, carrying only what
        ''' TargetCreate contributes.
        ''' </summary>
        Public Property BusinessTask() As businesstask
            Get
                Return Me.businessTaskField
            End Get
            Set(ByVal value As businesstask)
                Me.businessTaskField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateAsyncOperation
        Inherits TargetCreate

        Private asyncOperationField As asyncoperation

        ''' <summary>
        ''' The property name AsyncOperation doesn't conflict with
        ''' System.ComponentModel.AsyncOperation, which is imported. Inside this class the As clause
        ''' names the lowercase asyncoperation type as written.
        ''' </summary>
        Public Property AsyncOperation() As asyncoperation
            Get
                Return Me.asyncOperationField
            End Get
            Set(ByVal value As asyncoperation)
                Me.asyncOperationField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateAppointment
        Inherits TargetCreate

        Private appointmentField As appointment

        ''' <summary>
        ''' Appointment is both read and written by the serializer. Removing either accessor would
        ''' drop this property from the XML.
        ''' </summary>
        Public Property Appointment() As appointment
            Get
                Return Me.appointmentField
            End Get
            Set(ByVal value As appointment)
                Me.appointmentField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateAnnotation
        Inherits TargetCreate

        Private annotationField As annotation

        ''' <summary>
        ''' The serializer can set Annotation to an annotation built from the XML, replacing
        ''' whatever was there before.
        ''' </summary>
        Public Property Annotation() As annotation
            Get
                Return Me.annotationField
            End Get
            Set(ByVal value As annotation)
                Me.annotationField = value
            End Set
        End Property
    End Class

    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateActivityMimeAttachment
        Inherits TargetCreate

        Private activityMimeAttachmentField As activitymimeattachment

        ''' <summary>
        ''' Like its siblings, ActivityMimeAttachment relies on the class-level XmlType namespace.
        ''' No element-level attribute overrides its name or namespace.
        ''' </summary>
        Public Property ActivityMimeAttachment() As activitymimeattachment
            Get
                Return Me.activityMimeAttachmentField
            End Get
            Set(ByVal value As activitymimeattachment)
                Me.activityMimeAttachmentField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class follows the same pattern as the others: inherit TargetCreate and expose one
    ''' Account property. Setting Account to an account object is all a caller does before the
    ''' object is serialized.
    ''' </summary>
    <Serializable(), XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"), GeneratedCodeAttribute("System.Xml", "2.0.50727.1433")> <DebuggerStepThrough(), DesignerCategoryAttribute("code")> Public Class TargetCreateAccount
        Inherits TargetCreate

        Private accountField As account

        Public Property Account() As account
            Get
                Return Me.accountField
            End Get
            Set(ByVal value As account)
                Me.accountField = value
            End Set
        End Property
    End Class

#End Region

End Namespace
