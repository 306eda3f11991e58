' Declares one serializable wrapper class per entity type. Each wrapper derives from TargetUpdate
' and carries a single entity in one read/write property. The XmlType attribute places every
' wrapper in the CRM 2007 web services namespace. XmlSerializer therefore writes the class name as
' the XML type name and the property name as the child element name. Callers create a wrapper,
' assign its entity and pass it wherever a TargetUpdate is expected. The wrappers share no state,
' and no call order is needed beyond setting the property before serialization.
Namespace QueueManager.Helper.CRM
''' <summary>
''' The XmlType attribute gives only a namespace, so the XML type name defaults to the class name.
''' Written where a TargetUpdate is declared, an instance appears with
''' xsi:type="TargetUpdateSystemUser" in the CRM 2007 namespace. XmlSerializer accepts that only if
''' it knows the derived type, through XmlInclude on the base or extra types passed to its
''' constructor. Otherwise serializing throws InvalidOperationException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSystemUser
    Inherits TargetUpdate
    ''' <summary>
    ''' XmlSerializer skips this private backing field and works through the public property. The
    ''' Serializable attribute makes binary serialization store the field by its name, so renaming
    ''' the field breaks data saved that way.
    ''' </summary>
    Private systemUserField As systemuser
    ''' <summary>
    ''' The property name becomes the child element name, so the value is written as a SystemUser
    ''' element. Renaming the property changes the XML this class reads and writes.
    ''' </summary>
    Public Property SystemUser() As systemuser
        Get
            ' Returns Nothing until something is assigned, because the getter creates no default.
            Return Me.systemUserField
        End Get
        Set(value As systemuser)
            ' Assigning Nothing clears the entity. XmlSerializer then leaves the element out
            ' instead of writing an empty one.
            Me.systemUserField = value
        End Set
    End Property
End Class
''' <summary>
''' Like each wrapper here, this class carries exactly one entity. Updating a subject and a site
''' together takes two separate wrapper instances.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSubject
    Inherits TargetUpdate
    Private subjectField As subject
    ''' <summary>
    ''' During deserialization, XmlSerializer builds the subject from the Subject element and passes
    ''' it to this setter. If the element is missing, the setter never runs and the property stays
    ''' Nothing.
    ''' </summary>
    Public Property Subject() As subject
        Get
            Return Me.subjectField
        End Get
        Set(value As subject)
            Me.subjectField = value
        End Set
    End Property
End Class
''' <summary>
''' DesignerCategory("code") makes Visual Studio open the class in the code editor rather than a
''' component designer. It has no effect at run time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSite
    Inherits TargetUpdate
    ''' <summary>
    ''' Apart from inherited members, this field is the only state an instance holds.
    ''' </summary>
    Private siteField As site
    Public Property Site() As site
        Get
            Return Me.siteField
        End Get
        Set(value As site)
            Me.siteField = value
        End Set
    End Property
End Class
''' <summary>
''' No constructor is declared, so Visual Basic supplies a public parameterless one. XmlSerializer
''' needs that constructor to create the instance before it calls the setter.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateServiceAppointment
    Inherits TargetUpdate
    Private serviceAppointmentField As serviceappointment
    Public Property ServiceAppointment() As serviceappointment
        Get
            ' The stored serviceappointment is returned as is, with no check or conversion.
            Return Me.serviceAppointmentField
        End Get
        Set(value As serviceappointment)
            Me.serviceAppointmentField = value
        End Set
    End Property
End Class
''' <summary>
''' Example: an instance with Service set, serialized where a TargetUpdate is declared, becomes an
''' element carrying xsi:type="TargetUpdateService". Its Service child holds the serialized service,
''' and both are in the CRM 2007 web services namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateService
    Inherits TargetUpdate
    Private serviceField As service
    ''' <summary>
    ''' Members without an XmlElement attribute take the enclosing type's namespace, so the Service
    ''' element is qualified like the class itself.
    ''' </summary>
    Public Property Service() As service
        Get
            Return Me.serviceField
        End Get
        Set(value As service)
            Me.serviceField = value
        End Set
    End Property
End Class
''' <summary>
''' GeneratedCodeAttribute marks the class as output of the System.Xml tooling, so code analysis
''' tools treat it as generated. Hand edits are lost if the class is generated again.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSemiAnnualFiscalCalendar
    Inherits TargetUpdate
    Private semiAnnualFiscalCalendarField As semiannualfiscalcalendar
    Public Property SemiAnnualFiscalCalendar() As semiannualfiscalcalendar
        Get
            Return Me.semiAnnualFiscalCalendarField
        End Get
        Set(value As semiannualfiscalcalendar)
            ' No validation runs on assignment, so any semiannualfiscalcalendar value, including
            ' Nothing, is accepted.
            Me.semiAnnualFiscalCalendarField = value
        End Set
    End Property
End Class
''' <summary>
''' DebuggerStepThrough on the class makes the debugger step over these accessors. Stepping through
''' code that reads or writes SdkMessageProcessingStepImage does not stop inside them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSdkMessageProcessingStepImage
    Inherits TargetUpdate
    Private sdkMessageProcessingStepImageField As sdkmessageprocessingstepimage
    ''' <summary>
    ''' This class adds only this one member to what it inherits.
    ''' </summary>
    Public Property SdkMessageProcessingStepImage() As sdkmessageprocessingstepimage
        Get
            Return Me.sdkMessageProcessingStepImageField
        End Get
        Set(value As sdkmessageprocessingstepimage)
            Me.sdkMessageProcessingStepImageField = value
        End Set
    End Property
End Class
''' <summary>
''' Inheriting TargetUpdate lets an instance be passed wherever a TargetUpdate is expected. The
''' class adds only the SdkMessageProcessingStep member on top of that base.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSdkMessageProcessingStep
    Inherits TargetUpdate
    ''' <summary>
    ''' When a value is set, binary serialization of this field also needs the
    ''' sdkmessageprocessingstep type to be serializable. Otherwise the formatter throws
    ''' SerializationException.
    ''' </summary>
    Private sdkMessageProcessingStepField As sdkmessageprocessingstep
    Public Property SdkMessageProcessingStep() As sdkmessageprocessingstep
        Get
            Return Me.sdkMessageProcessingStepField
        End Get
        Set(value As sdkmessageprocessingstep)
            Me.sdkMessageProcessingStepField = value
        End Set
    End Property
End Class
''' <summary>
''' XmlSerializer writes inherited TargetUpdate members before the SavedQuery element, because base
''' class members come first in its output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSavedQuery
    Inherits TargetUpdate
    Private savedQueryField As savedquery
    Public Property SavedQuery() As savedquery
        Get
            Return Me.savedQueryField
        End Get
        Set(value As savedquery)
            ' There is no locking, so an instance shared between threads needs outside
            ' synchronization around reads and writes of SavedQuery.
            Me.savedQueryField = value
        End Set
    End Property
End Class
''' <summary>
''' The class name is part of the XML through xsi:type. Renaming TargetUpdateSalesOrderDetail
''' changes the type name this code writes and expects.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSalesOrderDetail
    Inherits TargetUpdate
    Private salesOrderDetailField As salesorderdetail
    Public Property SalesOrderDetail() As salesorderdetail
        Get
            Return Me.salesOrderDetailField
        End Get
        Set(value As salesorderdetail)
            ' The setter stores the argument directly, so the value read back through the getter
            ' is the one last assigned.
            Me.salesOrderDetailField = value
        End Set
    End Property
End Class
''' <summary>
''' TargetUpdateSalesOrder and TargetUpdateSalesOrderDetail are sibling types. Neither derives from
''' the other, and each holds only its own entity type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSalesOrder
    Inherits TargetUpdate
    Private salesOrderField As salesorder
    Public Property SalesOrder() As salesorder
        Get
            ' Reading the property has no side effects, so repeated reads before and after
            ' serialization give the same result.
            Return Me.salesOrderField
        End Get
        Set(value As salesorder)
            Me.salesOrderField = value
        End Set
    End Property
End Class
''' <summary>
''' Serializable enables runtime serialization through formatters. XmlSerializer does not need that
''' attribute and relies on the public property instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateSalesLiterature
    Inherits TargetUpdate
    Private salesLiteratureField As salesliterature
    ''' <summary>
    ''' Both the getter and the setter are public, which XmlSerializer requires before it will read
    ''' and write this member.
    ''' </summary>
    Public Property SalesLiterature() As salesliterature
        Get
            Return Me.salesLiteratureField
        End Get
        Set(value As salesliterature)
            Me.salesLiteratureField = value
        End Set
    End Property
End Class
''' <summary>
''' When XML carrying xsi:type="TargetUpdateRole" is deserialized as a TargetUpdate, the result is
''' an instance of this class. Callers must cast down to reach the Role property.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateRole
    Inherits TargetUpdate
    Private roleField As role
    Public Property Role() As role
        Get
            Return Me.roleField
        End Get
        Set(value As role)
            ' A later assignment overwrites the earlier one, so only the last role assigned is
            ' serialized.
            Me.roleField = value
        End Set
    End Property
End Class
''' <summary>
''' The XmlType attribute leaves IncludeInSchema at its default. Generated schemas therefore list
''' TargetUpdateResourceSpec as a named complex type in the CRM namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateResourceSpec
    Inherits TargetUpdate
    Private resourceSpecField As resourcespec
    Public Property ResourceSpec() As resourcespec
        Get
            Return Me.resourceSpecField
        End Get
        Set(value As resourcespec)
            ' A resourcespec assigned after serialization has no effect on XML already written.
            ' Serialize again to include it.
            Me.resourceSpecField = value
        End Set
    End Property
End Class
''' <summary>
''' Setting ReportVisibility is the only step this class needs before serialization, since it
''' declares no other members to fill.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateReportVisibility
    Inherits TargetUpdate
    Private reportVisibilityField As reportvisibility
    Public Property ReportVisibility() As reportvisibility
        Get
            ' A caller should test for Nothing before using the result, because an instance that
            ' was never assigned, or was deserialized without the element, returns Nothing.
            Return Me.reportVisibilityField
        End Get
        Set(value As reportvisibility)
            Me.reportVisibilityField = value
        End Set
    End Property
End Class
''' <summary>
''' ReportEntity, ReportCategory and Report follow the same pattern with different entity types. A
''' change to the pattern has to be repeated in each class by hand, because they share no code
''' beyond TargetUpdate.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateReportEntity
    Inherits TargetUpdate
    Private reportEntityField As reportentity
    Public Property ReportEntity() As reportentity
        Get
            Return Me.reportEntityField
        End Get
        Set(value As reportentity)
            Me.reportEntityField = value
        End Set
    End Property
End Class
''' <summary>
''' Adding an attribute to this class, such as XmlRoot, affects only this wrapper and leaves its
''' siblings untouched.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateReportCategory
    Inherits TargetUpdate
    Private reportCategoryField As reportcategory
    Public Property ReportCategory() As reportcategory
        Get
            Return Me.reportCategoryField
        End Get
        Set(value As reportcategory)
            Me.reportCategoryField = value
        End Set
    End Property
End Class
''' <summary>
''' With only one declared member, element order is not an issue within the class itself. Any
''' ordering constraint comes from the inherited members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateReport
    Inherits TargetUpdate
    Private reportField As report
    Public Property Report() As report
        Get
            Return Me.reportField
        End Get
        Set(value As report)
            Me.reportField = value
        End Set
    End Property
End Class
''' <summary>
''' The relationshiprolemap held here travels to XML inside the RelationshipRoleMap element. Its own
''' serialization is governed by attributes on that type, not by this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateRelationshipRoleMap
    Inherits TargetUpdate
    Private relationshipRoleMapField As relationshiprolemap
    Public Property RelationshipRoleMap() As relationshiprolemap
        Get
            Return Me.relationshipRoleMapField
        End Get
        Set(value As relationshiprolemap)
            Me.relationshipRoleMapField = value
        End Set
    End Property
End Class
''' <summary>
''' An instance with QuoteDetail left as Nothing still serializes, but only the inherited members
''' and the xsi:type appear.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateQuoteDetail
    Inherits TargetUpdate
    Private quoteDetailField As quotedetail
    Public Property QuoteDetail() As quotedetail
        Get
            Return Me.quoteDetailField
        End Get
        Set(value As quotedetail)
            Me.quoteDetailField = value
        End Set
    End Property
End Class
''' <summary>
''' TargetUpdateQuote and TargetUpdateQuoteDetail differ only in the entity type they hold and the
''' element name used for it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateQuote
    Inherits TargetUpdate
    Private quoteField As quote
    Public Property Quote() As quote
        Get
            Return Me.quoteField
        End Get
        Set(value As quote)
            Me.quoteField = value
        End Set
    End Property
End Class
''' <summary>
''' In deserialization, the element name must match the property name Queue exactly, including case.
''' A differently cased element is not bound, and the property stays Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateQueue
    Inherits TargetUpdate
    Private queueField As queue
    Public Property Queue() As queue
        Get
            Return Me.queueField
        End Get
        Set(value As queue)
            Me.queueField = value
        End Set
    End Property
End Class
''' <summary>
''' Serializable is not inherited by derived classes. A class that derives from this one needs its
''' own Serializable attribute for binary serialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateProductPriceLevel
    Inherits TargetUpdate
    Private productPriceLevelField As productpricelevel
    Public Property ProductPriceLevel() As productpricelevel
        Get
            Return Me.productPriceLevelField
        End Get
        Set(value As productpricelevel)
            ' Assignment performs no type conversion. The argument must already be a
            ' productpricelevel.
            Me.productPriceLevelField = value
        End Set
    End Property
End Class
''' <summary>
''' TargetUpdateProduct and TargetUpdateProductPriceLevel are independent. Updating a product does
''' not populate the price level wrapper, nor the reverse.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateProduct
    Inherits TargetUpdate
    Private productField As product
    Public Property Product() As product
        Get
            Return Me.productField
        End Get
        Set(value As product)
            Me.productField = value
        End Set
    End Property
End Class
''' <summary>
''' An XmlSerializer built for a declared type of TargetUpdate covers this class only when the class
''' is registered as a known derived type. Adding a new wrapper needs the same registration.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdatePriceLevel
    Inherits TargetUpdate
    Private priceLevelField As pricelevel
    Public Property PriceLevel() As pricelevel
        Get
            Return Me.priceLevelField
        End Get
        Set(value As pricelevel)
            Me.priceLevelField = value
        End Set
    End Property
End Class
''' <summary>
''' The field and property pair here is the whole contract of the class: set PluginType, then
''' serialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdatePluginType
    Inherits TargetUpdate
    Private pluginTypeField As plugintype
    Public Property PluginType() As plugintype
        Get
            Return Me.pluginTypeField
        End Get
        Set(value As plugintype)
            Me.pluginTypeField = value
        End Set
    End Property
End Class
''' <summary>
''' A pluginassembly assigned here is serialized in full by XmlSerializer. This wrapper itself
''' selects no subset of its members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdatePluginAssembly
    Inherits TargetUpdate
    Private pluginAssemblyField As pluginassembly
    Public Property PluginAssembly() As pluginassembly
        Get
            Return Me.pluginAssemblyField
        End Get
        Set(value As pluginassembly)
            ' No event or notification is raised when the value changes. Callers that depend on a
            ' change must track it themselves.
            Me.pluginAssemblyField = value
        End Set
    End Property
End Class
''' <summary>
''' The attribute list is identical across these classes. If the CRM namespace URI were changed here
''' but not on the siblings, the wrappers would serialize into different namespaces.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdatePhoneCall
    Inherits TargetUpdate
    Private phoneCallField As phonecall
    Public Property PhoneCall() As phonecall
        Get
            Return Me.phoneCallField
        End Get
        Set(value As phonecall)
            Me.phoneCallField = value
        End Set
    End Property
End Class
''' <summary>
''' The OrganizationUI element name keeps the capital UI, so XML producers must use that exact
''' spelling.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateOrganizationUI
    Inherits TargetUpdate
    Private organizationUIField As organizationui
    Public Property OrganizationUI() As organizationui
        Get
            Return Me.organizationUIField
        End Get
        Set(value As organizationui)
            Me.organizationUIField = value
        End Set
    End Property
End Class
''' <summary>
''' TargetUpdateOrganization and TargetUpdateOrganizationUI hold unrelated entity types despite the
''' shared prefix.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateOrganization
    Inherits TargetUpdate
    Private organizationField As organization
    Public Property Organization() As organization
        Get
            Return Me.organizationField
        End Get
        Set(value As organization)
            Me.organizationField = value
        End Set
    End Property
End Class
''' <summary>
''' The getter and setter contain only the field access, so DebuggerStepThrough hides nothing beyond
''' that assignment and return.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateOrderClose
    Inherits TargetUpdate
    Private orderCloseField As orderclose
    Public Property OrderClose() As orderclose
        Get
            Return Me.orderCloseField
        End Get
        Set(value As orderclose)
            Me.orderCloseField = value
        End Set
    End Property
End Class
''' <summary>
''' The OpportunityProduct, OpportunityClose and Opportunity wrappers each hold a different entity.
''' Choose the wrapper that matches the entity type being updated, since the property type is fixed
''' per class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateOpportunityProduct
    Inherits TargetUpdate
    Private opportunityProductField As opportunityproduct
    Public Property OpportunityProduct() As opportunityproduct
        Get
            Return Me.opportunityProductField
        End Get
        Set(value As opportunityproduct)
            Me.opportunityProductField = value
        End Set
    End Property
End Class
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateOpportunityClose
    Inherits TargetUpdate
    ''' <summary>
    ''' The field starts as Nothing for each new instance, because nothing initializes it.
    ''' </summary>
    Private opportunityCloseField As opportunityclose
    Public Property OpportunityClose() As opportunityclose
        Get
            Return Me.opportunityCloseField
        End Get
        Set(value As opportunityclose)
            Me.opportunityCloseField = value
        End Set
    End Property
End Class
''' <summary>
''' Casting a TargetUpdate to this class fails with InvalidCastException when the object is a
''' different wrapper. TryCast returns Nothing in that case instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateOpportunity
    Inherits TargetUpdate
    Private opportunityField As opportunity
    Public Property Opportunity() As opportunity
        Get
            Return Me.opportunityField
        End Get
        Set(value As opportunity)
            Me.opportunityField = value
        End Set
    End Property
End Class
''' <summary>
''' Each calendar wrapper in this namespace is its own type. A monthlyfiscalcalendar cannot be
''' placed in the semi-annual wrapper, because the property types differ.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateMonthlyFiscalCalendar
    Inherits TargetUpdate
    Private monthlyFiscalCalendarField As monthlyfiscalcalendar
    Public Property MonthlyFiscalCalendar() As monthlyfiscalcalendar
        Get
            Return Me.monthlyFiscalCalendarField
        End Get
        Set(value As monthlyfiscalcalendar)
            Me.monthlyFiscalCalendarField = value
        End Set
    End Property
End Class
''' <summary>
''' The MailMergeTemplate element is written only when the property holds a value, which keeps
''' partial payloads small.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateMailMergeTemplate
    Inherits TargetUpdate
    Private mailMergeTemplateField As mailmergetemplate
    Public Property MailMergeTemplate() As mailmergetemplate
        Get
            Return Me.mailMergeTemplateField
        End Get
        Set(value As mailmergetemplate)
            Me.mailMergeTemplateField = value
        End Set
    End Property
End Class
''' <summary>
''' The property is named List and typed list. Visual Basic ignores case, so the declaration relies
''' on the As clause resolving to the type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateList
    Inherits TargetUpdate
    Private listField As list
    Public Property List() As list
        Get
            Return Me.listField
        End Get
        Set(value As list)
            ' Assigning a new list replaces the reference held. Nothing is merged with a
            ' previously assigned value.
            Me.listField = value
        End Set
    End Property
End Class
''' <summary>
''' This is the last wrapper declared. Serialization works the same way for it as for every class
''' above: the type name comes from the class, the element name from the property, and the namespace
''' from XmlType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")> Public Class TargetUpdateLetter
    Inherits TargetUpdate
    Private letterField As letter
    Public Property Letter() As letter
        Get
            Return Me.letterField
        End Get
        Set(value As letter)
            ' The setter returns nothing and raises no exception of its own, so any failure
            ' surfaces only later, at serialization time.
            Me.letterField = value
        End Set
    End Property
End Class
End Namespace
