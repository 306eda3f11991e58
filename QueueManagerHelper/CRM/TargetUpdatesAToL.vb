Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateLead
        Inherits TargetUpdate
        
        ''' <summary>
        ''' The record is kept exactly as assigned. Nothing in this class validates it, fills
        ''' defaults or checks that it is complete, so whatever state the caller built is the state
        ''' that gets serialized.
        ''' </summary>
        Private leadField As lead
        
        ''' <summary>
        ''' This property has no XmlElement attribute, so XmlSerializer names the element after the
        ''' property ("Lead") and places it in the namespace set by the class's XmlType attribute.
        ''' Renaming the property changes the element name the service receives. The same rule
        ''' applies to every property in this file.
        ''' </summary>
        Public Property Lead() As lead
            Get
                ' This returns whatever was last assigned, or the field's default if nothing was.
                ' No record is created on first read, so callers must assign one before filling it
                ' in.
                Return Me.leadField
            End Get
            Set
                ' Assigning Nothing is allowed. For a class-typed record with no IsNullable
                ' setting, XmlSerializer leaves a Nothing value out of the message rather than
                ' writing an empty element, so the update is sent with no record in it.
                Me.leadField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateKbArticleTemplate
        Inherits TargetUpdate
        
        ''' <summary>
        ''' SerializableAttribute makes runtime serialization copy private fields by name, not
        ''' properties. Renaming a field such as this one changes the stored form for that path,
        ''' even though the XML form, which follows the property name, stays the same.
        ''' </summary>
        Private kbArticleTemplateField As kbarticletemplate
        
        ''' <summary>
        ''' XmlType on these classes sets only the namespace, so the class name itself
        ''' ("TargetUpdateKbArticleTemplate") is the schema type name. XmlSerializer writes that
        ''' name when it needs to mark the concrete type, for example in xsi:type where a
        ''' TargetUpdate is expected. Renaming the class changes that name.
        ''' </summary>
        Public Property KbArticleTemplate() As kbarticletemplate
            Get
                ' DebuggerStepThroughAttribute on the class makes the debugger step over this
                ' accessor and the setter. To watch a value change, break in the calling code
                ' rather than here.
                Return Me.kbArticleTemplateField
            End Get
            Set
                ' Assignment replaces the stored template outright, and a later assignment
                ' discards the earlier one. Only the value present when the message is serialized
                ' reaches the service.
                Me.kbArticleTemplateField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateKbArticleComment
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds the single comment record for this update. XmlSerializer ignores private fields,
        ''' so this field shapes only runtime serialization. The XML shape comes from the
        ''' KbArticleComment property below.
        ''' </summary>
        Private kbArticleCommentField As kbarticlecomment
        
        ''' <summary>
        ''' XmlSerializer includes this property only because it is public and has both a getter and
        ''' a setter. Making either accessor non-public, or removing the setter, drops the element
        ''' from written XML and causes it to be ignored when reading.
        ''' </summary>
        Public Property KbArticleComment() As kbarticlecomment
            Get
                ' Reading has no side effect on the instance. The serializer, a logger or a watch
                ' window can call it any number of times without changing what will be sent.
                Return Me.kbArticleCommentField
            End Get
            Set
                ' When XmlSerializer reads a message, it builds this object through its
                ' parameterless constructor and then calls this setter for a matching
                ' KbArticleComment element. If that element is absent, the setter is never called.
                Me.kbArticleCommentField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateKbArticle
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds the article record. This is separate from the template and comment records in the
        ''' two classes above; each of the three classes carries only its own kind, and none of them
        ''' fills the others.
        ''' </summary>
        Private kbArticleField As kbarticle
        
        ''' <summary>
        ''' XML element names are case-sensitive, while Visual Basic identifiers are not. Changing
        ''' only the casing of this property name still compiles against every caller, yet the
        ''' element written changes to the new spelling.
        ''' </summary>
        Public Property KbArticle() As kbarticle
            Get
                ' Returns the field as stored; nothing here creates or caches a record.
                Return Me.kbArticleField
            End Get
            Set
                ' No event or notification is raised on assignment. Other code that read the
                ' property earlier keeps whatever it got then and is not told of the change.
                Me.kbArticleField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateIsvConfig
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Each TargetUpdate subclass carries exactly one record slot, so one instance holds one
        ''' record of its kind. To update several records, build one instance per record.
        ''' </summary>
        Private isvConfigField As isvconfig
        
        ''' <summary>
        ''' The element written is "IsvConfig", spelled exactly as this property and not as the
        ''' lower-case type name isvconfig.
        ''' </summary>
        Public Property IsvConfig() As isvconfig
            Get
                ' Nothing synchronizes access to the field. Callers that share one instance across
                ' threads must coordinate reads and writes themselves.
                Return Me.isvConfigField
            End Get
            Set
                ' The setter does not compare the new value with the old one. Assigning the same
                ' record again simply stores it again.
                Me.isvConfigField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateInvoiceDetail
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one invoice detail record. Because the class is marked Serializable, runtime
        ''' serialization also walks into this field. It throws a SerializationException if the
        ''' stored object's type is not itself marked serializable.
        ''' </summary>
        Private invoiceDetailField As invoicedetail
        
        ''' <summary>
        ''' Declared without Overridable, so a class derived from this one cannot change how the
        ''' detail record is stored or returned.
        ''' </summary>
        Public Property InvoiceDetail() As invoicedetail
            Get
                ' Returns whatever the last setter call stored, including Nothing if that was what
                ' was assigned.
                Return Me.invoiceDetailField
            End Get
            Set
                Me.invoiceDetailField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateInvoice
        Inherits TargetUpdate
        
        ''' <summary>
        ''' The invoice is exposed as an element named "Invoice". It is separate from InvoiceDetail
        ''' in the TargetUpdateInvoiceDetail class, and setting one does not set the other.
        ''' </summary>
        Private invoiceField As invoice
        
        ''' <summary>
        ''' The class declares no constructor, so Visual Basic supplies a public parameterless one,
        ''' which XmlSerializer needs to create instances on read. Adding a constructor with
        ''' parameters removes that implicit one unless a parameterless constructor is declared as
        ''' well.
        ''' </summary>
        Public Property Invoice() As invoice
            Get
                ' The getter returns the stored invoice without checking it. An update whose
                ' Invoice was never set is still a TargetUpdate that can be passed on and
                ' serialized.
                Return Me.invoiceField
            End Get
            Set
                ' Only this setter writes the field, so every replacement of the invoice held by
                ' this update passes through this line.
                Me.invoiceField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateIncidentResolution
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one resolution record, kept apart from the incident record carried by
        ''' TargetUpdateIncident below. Setting a resolution here places no incident in the message.
        ''' </summary>
        Private incidentResolutionField As incidentresolution
        
        ''' <summary>
        ''' The element name "IncidentResolution" comes from this property. XmlSerializer writes
        ''' members of a base type before those of the derived type, so any elements TargetUpdate
        ''' itself serializes appear ahead of this one.
        ''' </summary>
        Public Property IncidentResolution() As incidentresolution
            Get
                Return Me.incidentResolutionField
            End Get
            Set
                Me.incidentResolutionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateIncident
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds the incident record. The field is private, so outside code reaches it only through
        ''' the Incident property.
        ''' </summary>
        Private incidentField As incident
        
        ''' <summary>
        ''' The property type is incident, so a value of an unrelated record type cannot be stored.
        ''' Such an assignment either fails to compile or, when the value arrives as Object under
        ''' Option Strict Off, fails at run time with an InvalidCastException.
        ''' </summary>
        Public Property Incident() As incident
            Get
                Return Me.incidentField
            End Get
            Set
                Me.incidentField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateImportMap
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one import map record. ImportMap, ImportJob, ImportFile, ImportData and Import are
        ''' five separate update classes in this file, each writing a different element, so updating
        ''' several of them takes several objects.
        ''' </summary>
        Private importMapField As importmap
        
        ''' <summary>
        ''' When XmlSerializer reads an "ImportMap" element inside this type, it passes the built
        ''' record to the setter. An element spelled any other way is not bound to this property.
        ''' </summary>
        Public Property ImportMap() As importmap
            Get
                Return Me.importMapField
            End Get
            Set
                Me.importMapField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateImportJob
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one import job record. Like the other private fields here, it is read and written
        ''' only by the property accessors below.
        ''' </summary>
        Private importJobField As importjob
        
        ''' <summary>
        ''' No XmlElement, XmlIgnore or DefaultValue attribute is applied here. None of those
        ''' settings change how the job element is named or whether it is skipped.
        ''' </summary>
        Public Property ImportJob() As importjob
            Get
                Return Me.importJobField
            End Get
            Set
                ' The field changes only here, so reading ImportJob after an assignment returns
                ' the value that was assigned.
                Me.importJobField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateImportFile
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one import file record, distinct from the import data record of
        ''' TargetUpdateImportData. Neither class refers to the other.
        ''' </summary>
        Private importFileField As importfile
        
        ''' <summary>
        ''' The property type importfile decides which XML type mapping XmlSerializer uses for the
        ''' element's contents, while the element's name comes from the property. Changing the type
        ''' changes what goes inside the element but not its name.
        ''' </summary>
        Public Property ImportFile() As importfile
            Get
                Return Me.importFileField
            End Get
            Set
                Me.importFileField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateImportData
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one import data record. This class puts no limit on the record's size or contents.
        ''' </summary>
        Private importDataField As importdata
        
        Public Property ImportData() As importdata
            Get
                ' The getter is a single field read. Repeated reads by the caller or the
                ' serializer cost nothing extra and return the same value until the setter runs
                ' again.
                Return Me.importDataField
            End Get
            Set
                Me.importDataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateImport
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds the import record. Import is an ordinary identifier here, not the Imports keyword,
        ''' so the element is written as "Import".
        ''' </summary>
        Private importField As import
        
        ''' <summary>
        ''' The field and property are instance members, not Shared. Each TargetUpdateImport object
        ''' has its own record, and nothing is shared between instances.
        ''' </summary>
        Public Property Import() As import
            Get
                Return Me.importField
            End Get
            Set
                Me.importField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateFixedMonthlyFiscalCalendar
        Inherits TargetUpdate
        
        ''' <summary>
        ''' The element is named "FixedMonthlyFiscalCalendar", after the property, while
        ''' TargetUpdateAnnualFiscalCalendar uses "AnnualFiscalCalendar". Each class carries only
        ''' its own calendar kind, so the two classes are not interchangeable.
        ''' </summary>
        Private fixedMonthlyFiscalCalendarField As fixedmonthlyfiscalcalendar
        
        ''' <summary>
        ''' On read, XmlSerializer binds only an element named FixedMonthlyFiscalCalendar to this
        ''' setter. A message carrying an AnnualFiscalCalendar element inside this type leaves this
        ''' property unassigned.
        ''' </summary>
        Public Property FixedMonthlyFiscalCalendar() As fixedmonthlyfiscalcalendar
            Get
                Return Me.fixedMonthlyFiscalCalendarField
            End Get
            Set
                Me.fixedMonthlyFiscalCalendarField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateFax
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one fax record. The classes in this file declare no Shared fields, so a fax update
        ''' carries nothing from any other update object.
        ''' </summary>
        Private faxField As fax
        
        ''' <summary>
        ''' DesignerCategory("code") on the class only makes Visual Studio open this file in the
        ''' code editor rather than a designer. It has no effect on serialization or on how this
        ''' property behaves at run time.
        ''' </summary>
        Public Property Fax() As fax
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateEquipment
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one equipment record. Nothing in the class links it to any other record.
        ''' </summary>
        Private equipmentField As equipment
        
        ''' <summary>
        ''' Serializing writes the record's member values as they are at that moment. Changes made
        ''' to the record afterwards are not in XML that was already written.
        ''' </summary>
        Public Property Equipment() As equipment
            Get
                Return Me.equipmentField
            End Get
            Set
                Me.equipmentField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateEmail
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one email record. The type is the lower-case email class, while the property and
        ''' element are "Email"; XmlSerializer uses the property spelling for the element and the
        ''' email type's own mapping for its contents.
        ''' </summary>
        Private emailField As email
        
        ''' <summary>
        ''' No DefaultValue attribute is declared, so the element is not skipped for matching a
        ''' default value. Only a Nothing value leaves it out.
        ''' </summary>
        Public Property Email() As email
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateDynamic
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Unlike the other classes here, the property is named Entity rather than after the class
        ''' or its type. The element written is therefore "Entity", the type is DynamicEntity, and
        ''' the class name ends in "Dynamic". Keep all three when changing any one of them.
        ''' </summary>
        Private entityField As DynamicEntity
        
        ''' <summary>
        ''' Because the record is a DynamicEntity and not a typed record class, this is the only
        ''' class in this file whose record kind is not fixed by the property type.
        ''' </summary>
        Public Property Entity() As DynamicEntity
            Get
                ' Returns the stored DynamicEntity unchanged. This class keeps no separate note of
                ' which record kind the entity represents.
                Return Me.entityField
            End Get
            Set
                ' As with the typed classes, nothing here checks the entity before it is stored.
                ' An entity assigned here is serialized in whatever state the caller left it.
                Me.entityField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateDuplicateRuleCondition
        Inherits TargetUpdate
        
        ''' <summary>
        ''' DuplicateRuleCondition and DuplicateRule each have their own class and element. Sending
        ''' one does not carry the other with it.
        ''' </summary>
        Private duplicateRuleConditionField As duplicaterulecondition
        
        ''' <summary>
        ''' The declared type also accepts subclasses of duplicaterulecondition. XmlSerializer can
        ''' write such a subclass only if it knows the derived type; otherwise serialization fails
        ''' with an InvalidOperationException.
        ''' </summary>
        Public Property DuplicateRuleCondition() As duplicaterulecondition
            Get
                Return Me.duplicateRuleConditionField
            End Get
            Set
                ' Assigning Nothing after a condition was set removes the condition element from
                ' the next serialized message, because the field then holds Nothing.
                Me.duplicateRuleConditionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateDuplicateRule
        Inherits TargetUpdate
        
        ''' <summary>
        ''' This field is the only state the class declares on top of TargetUpdate.
        ''' </summary>
        Private duplicateRuleField As duplicaterule
        
        ''' <summary>
        ''' The class is Public and not NotInheritable, so other code may derive from it. Any public
        ''' read/write property a derived class adds is serialized after this one.
        ''' </summary>
        Public Property DuplicateRule() As duplicaterule
            Get
                Return Me.duplicateRuleField
            End Get
            Set
                Me.duplicateRuleField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateDisplayString
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one display string record. The field starts unassigned, and only the setter below
        ''' changes it.
        ''' </summary>
        Private displayStringField As displaystring
        
        Public Property DisplayString() As displaystring
            Get
                Return Me.displayStringField
            End Get
            Set
                Me.displayStringField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateDiscountType
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one discount type record. DiscountType and Discount are separate classes with
        ''' separate elements, so the two records are updated through two objects.
        ''' </summary>
        Private discountTypeField As discounttype
        
        Public Property DiscountType() As discounttype
            Get
                Return Me.discountTypeField
            End Get
            Set
                Me.discountTypeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateDiscount
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one discount record. The class enforces no relation between it and any discount
        ''' type record sent separately.
        ''' </summary>
        Private discountField As discount
        
        ''' <summary>
        ''' During deserialization, XmlSerializer reads the whole discount element through its own
        ''' mapping and passes the finished record here in one call. The setter never sees a partly
        ''' read record.
        ''' </summary>
        Public Property Discount() As discount
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCustomerRelationship
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one customer relationship record, separate from the customer opportunity role and
        ''' customer address records in the next two classes.
        ''' </summary>
        Private customerRelationshipField As customerrelationship
        
        Public Property CustomerRelationship() As customerrelationship
            Get
                Return Me.customerRelationshipField
            End Get
            Set
                ' The last assignment wins. Setting a second relationship replaces the first in
                ' this instance without raising an error.
                Me.customerRelationshipField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCustomerOpportunityRole
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one customer opportunity role record. It is the only data this class declares in
        ''' addition to TargetUpdate's.
        ''' </summary>
        Private customerOpportunityRoleField As customeropportunityrole
        
        ''' <summary>
        ''' The element is written as "CustomerOpportunityRole". Renaming the property is enough to
        ''' change it, since there is no attribute to update alongside.
        ''' </summary>
        Public Property CustomerOpportunityRole() As customeropportunityrole
            Get
                Return Me.customerOpportunityRoleField
            End Get
            Set
                Me.customerOpportunityRoleField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCustomerAddress
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one customer address record. Nothing in this class ties the address to another
        ''' record.
        ''' </summary>
        Private customerAddressField As customeraddress
        
        Public Property CustomerAddress() As customeraddress
            Get
                Return Me.customerAddressField
            End Get
            Set
                ' Assigning here is how this class attaches an address to the update. No
                ' constructor takes one, so create the object first and then set this property.
                Me.customerAddressField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateContractTemplate
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one contract template record, distinct from the contract detail and contract
        ''' records handled by the two classes that follow.
        ''' </summary>
        Private contractTemplateField As contracttemplate
        
        Public Property ContractTemplate() As contracttemplate
            Get
                Return Me.contractTemplateField
            End Get
            Set
                Me.contractTemplateField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateContractDetail
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one contract detail record. This class carries no contract record alongside it.
        ''' </summary>
        Private contractDetailField As contractdetail
        
        ''' <summary>
        ''' XmlSerializer emits only public read/write members. This property, together with
        ''' whatever TargetUpdate exposes, makes up the XML form of the object.
        ''' </summary>
        Public Property ContractDetail() As contractdetail
            Get
                Return Me.contractDetailField
            End Get
            Set
                Me.contractDetailField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateContract
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one contract record.
        ''' </summary>
        Private contractField As contract
        
        ''' <summary>
        ''' Renaming ContractDetail or ContractTemplate does not affect this element, because each
        ''' class's element comes only from its own property name.
        ''' </summary>
        Public Property Contract() As contract
            Get
                Return Me.contractField
            End Get
            Set
                Me.contractField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateContact
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one contact record. Reading and writing go through the Contact property only.
        ''' </summary>
        Private contactField As contact
        
        ''' <summary>
        ''' On read, the setter is called only if an element named exactly "Contact" is present in
        ''' this type's XML. Otherwise the property keeps its initial value after deserialization.
        ''' </summary>
        Public Property Contact() As contact
            Get
                Return Me.contactField
            End Get
            Set
                Me.contactField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateConstraintBasedGroup
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one constraint based group record. The class adds no checks of its own beyond
        ''' storing it.
        ''' </summary>
        Private constraintBasedGroupField As constraintbasedgroup
        
        Public Property ConstraintBasedGroup() As constraintbasedgroup
            Get
                Return Me.constraintBasedGroupField
            End Get
            Set
                Me.constraintBasedGroupField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCompetitor
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one competitor record.
        ''' </summary>
        Private competitorField As competitor
        
        ''' <summary>
        ''' Because this class inherits from TargetUpdate, an instance can be passed wherever
        ''' TargetUpdate is declared. Code that receives a TargetUpdate has to test for this class
        ''' to reach the Competitor property.
        ''' </summary>
        Public Property Competitor() As competitor
            Get
                Return Me.competitorField
            End Get
            Set
                Me.competitorField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCampaignResponse
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one campaign response record, separate from the campaign activity and campaign
        ''' records below. Each goes through its own update class.
        ''' </summary>
        Private campaignResponseField As campaignresponse
        
        Public Property CampaignResponse() As campaignresponse
            Get
                Return Me.campaignResponseField
            End Get
            Set
                ' A Nothing assigned here leaves the update with no response element. The object
                ' is still a TargetUpdateCampaignResponse when serialized, so its type name is
                ' still written wherever the serializer marks types.
                Me.campaignResponseField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCampaignActivity
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one campaign activity record.
        ''' </summary>
        Private campaignActivityField As campaignactivity
        
        Public Property CampaignActivity() As campaignactivity
            Get
                Return Me.campaignActivityField
            End Get
            Set
                Me.campaignActivityField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCampaign
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one campaign record.
        ''' </summary>
        Private campaignField As campaign
        
        ''' <summary>
        ''' The property is declared without Shared, so each update object has its own campaign.
        ''' Setting it on one instance has no effect on any other.
        ''' </summary>
        Public Property Campaign() As campaign
            Get
                Return Me.campaignField
            End Get
            Set
                Me.campaignField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateCalendar
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one calendar record. This class takes the general calendar type, while the fixed
        ''' monthly and annual fiscal calendars have classes of their own in this file.
        ''' </summary>
        Private calendarField As calendar
        
        Public Property Calendar() As calendar
            Get
                Return Me.calendarField
            End Get
            Set
                ' This replaces the calendar in this instance. A calendar read from the property
                ' earlier is no longer the one this update will send.
                Me.calendarField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateBusinessUnitNewsArticle
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one business unit news article record, kept apart from the business unit record in
        ''' the next class.
        ''' </summary>
        Private businessUnitNewsArticleField As businessunitnewsarticle
        
        Public Property BusinessUnitNewsArticle() As businessunitnewsarticle
            Get
                Return Me.businessUnitNewsArticleField
            End Get
            Set
                Me.businessUnitNewsArticleField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateBusinessUnit
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one business unit record.
        ''' </summary>
        Private businessUnitField As businessunit
        
        Public Property BusinessUnit() As businessunit
            Get
                Return Me.businessUnitField
            End Get
            Set
                Me.businessUnitField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateBusinessTask
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one business task record.
        ''' </summary>
        Private businessTaskField As businesstask
        
        Public Property BusinessTask() As businesstask
            Get
                Return Me.businessTaskField
            End Get
            Set
                Me.businessTaskField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateAsyncOperation
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one async operation record. Nothing in this class starts, waits for or tracks any
        ''' operation.
        ''' </summary>
        Private asyncOperationField As asyncoperation
        
        ''' <summary>
        ''' The getter and setter are plain synchronous field accesses. No work runs in the
        ''' background when the value is read or set.
        ''' </summary>
        Public Property AsyncOperation() As asyncoperation
            Get
                Return Me.asyncOperationField
            End Get
            Set
                Me.asyncOperationField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateAppointment
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one appointment record.
        ''' </summary>
        Private appointmentField As appointment
        
        ''' <summary>
        ''' The "Appointment" element is written only when the field holds a record at serialization
        ''' time. Set it before handing the object to whatever serializes it.
        ''' </summary>
        Public Property Appointment() As appointment
            Get
                Return Me.appointmentField
            End Get
            Set
                Me.appointmentField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateAnnualFiscalCalendar
        Inherits TargetUpdate
        
        ''' <summary>
        ''' Holds one annual fiscal calendar record.
        ''' </summary>
        Private annualFiscalCalendarField As annualfiscalcalendar
        
        ''' <summary>
        ''' As with FixedMonthlyFiscalCalendar, only an element spelled exactly
        ''' "AnnualFiscalCalendar" is bound to this setter when a message is read.
        ''' </summary>
        Public Property AnnualFiscalCalendar() As annualfiscalcalendar
            Get
                Return Me.annualFiscalCalendarField
            End Get
            Set
                Me.annualFiscalCalendarField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateAnnotation
        Inherits TargetUpdate
        
        ''' <summary>
        ''' As elsewhere, the element is named after the property ("Annotation"). The getter and
        ''' setter add no behaviour beyond storing and returning the field.
        ''' </summary>
        Private annotationField As annotation
        
        Public Property Annotation() As annotation
            Get
                Return Me.annotationField
            End Get
            Set
                ' The previous annotation is dropped on each assignment. This class keeps no
                ' history of earlier values.
                Me.annotationField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Partial Public Class TargetUpdateActivityMimeAttachment
        Inherits TargetUpdate
        
        ''' <summary>
        ''' This is the last record slot declared in this file. The same rules about element naming,
        ''' Nothing values and field-name serialization apply to it.
        ''' </summary>
        Private activityMimeAttachmentField As activitymimeattachment
        
        ''' <summary>
        ''' Runtime serialization of this object also serializes the attachment record through the
        ''' field above. The record's type must carry SerializableAttribute for that path to
        ''' succeed.
        ''' </summary>
        Public Property ActivityMimeAttachment() As activitymimeattachment
            Get
                Return Me.activityMimeAttachmentField
            End Get
            Set
                ' Stores the attachment as given. No size, content or type check happens here
                ' before it is serialized.
                Me.activityMimeAttachmentField = value
            End Set
        End Property
    End Class
    
End Namespace
