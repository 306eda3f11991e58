' Declares XML-serializable message types, each of which carries the identifier of one record,
' with the kind of record fixed by which subclass of TargetDelete is used. Every class but
' TargetDeleteDynamic adds only a Guid EntityId backed by a private field, and TargetDeleteDynamic
' also adds a String EntityName so that the kind can be given at run time. Because each class
' inherits TargetDelete, an instance can stand wherever a TargetDelete is expected. XmlSerializer
' writes and reads the public properties as elements, with each type placed in the web services
' namespace named by its XmlTypeAttribute. No state is shared between instances or classes, and no
' call order is required: setters store values unchecked and getters return them unchanged.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteOpportunity
        Inherits TargetDelete
        
        ''' <summary>
        ''' Backing store for EntityId on TargetDeleteOpportunity; as a Guid it is a structure, so
        ''' it can never hold Nothing and serialization always finds a value to write.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Stores the value unchecked, so an identifier that matches no record is accepted
                ' here and goes unchanged into the serialized object.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteMonthlyFiscalCalendar
        Inherits TargetDelete
        
        ''' <summary>
        ''' XmlSerializer works only with public members, so it reads and writes EntityId rather
        ''' than this private field; renaming the field leaves the XML form of
        ''' TargetDeleteMonthlyFiscalCalendar unchanged.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' A public setter is needed as well as the getter, because XmlSerializer skips
                ' read-only properties and would then neither emit nor restore EntityId.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteMind_TimeReport
        Inherits TargetDelete
        
        ''' <summary>
        ''' The Serializable attribute lets runtime formatters such as BinaryFormatter save private
        ''' fields by name, so renaming this one would break data already stored that way even
        ''' though the XML output stays the same.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' The class-level DebuggerStepThroughAttribute makes the debugger step over this
                ' getter instead of entering it.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteMailMergeTemplate
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteMailMergeTemplate carries exactly one identifier and holds no list, so
        ''' addressing several records takes one instance per record.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' No XmlElementAttribute renames the property, so XmlSerializer names the element
                ' EntityId; renaming the property changes the wire format that any reader must
                ' match.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteLookUpMapping
        Inherits TargetDelete
        
        ''' <summary>
        ''' XmlTypeAttribute on TargetDeleteLookUpMapping sets only a namespace, so the XML type
        ''' name defaults to the class name itself, and renaming the class changes it.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' A second assignment simply overwrites the first, so an instance can be reused
                ' for another record by setting EntityId again before the next serialization.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteList
        Inherits TargetDelete
        
        ''' <summary>
        ''' Each TargetDeleteList instance has its own copy of this field, so setting it on one
        ''' object never affects another.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Because Guid is a value type, this returns a copy; altering the copy has no
                ' effect on the stored identifier.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteLetter
        Inherits TargetDelete
        
        ''' <summary>
        ''' XmlSerializer writes a Guid as 32 hex digits split by 4 hyphens into groups of 8, 4, 4,
        ''' 4 and 12, so this field's value becomes 36 characters of element text.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' If the XML text is not a valid Guid, XmlSerializer cannot convert it, and
                ' reading fails with an exception before this setter is ever called.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteLead
        Inherits TargetDelete
        
        ''' <summary>
        ''' The class declares no constructor, so VB supplies the public parameterless one that
        ''' XmlSerializer needs to create a TargetDeleteLead; adding a constructor with parameters
        ''' removes it unless a parameterless one is declared too.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' When incoming XML has no EntityId element, XmlSerializer never calls this
                ' setter, and the field keeps the value it had after construction.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteKbArticleTemplate
        Inherits TargetDelete
        
        ''' <summary>
        ''' Through inheritance, a TargetDeleteKbArticleTemplate can be passed anywhere a
        ''' TargetDelete is accepted; XmlSerializer writes any base-class members before this
        ''' derived EntityId.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' The getter only reads the field, so repeated reads have no side effects and
                ' return the last value set.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteKbArticleComment
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteKbArticleComment does not override Equals, so two instances with the same
        ''' EntityId still compare unequal under default reference equality.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteKbArticle
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteKbArticle and its siblings are related only through TargetDelete, so an
        ''' instance cannot be cast to another sibling even though both expose a Guid EntityId.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Reading EntityId before any assignment returns the field's default rather than
                ' throwing, since a Guid field is always initialized.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteIsvConfig
        Inherits TargetDelete
        
        ''' <summary>
        ''' DesignerCategoryAttribute with "code" makes the IDE open TargetDeleteIsvConfig as plain
        ''' code rather than in a component designer.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Whatever Guid is assigned here becomes the content of the EntityId element when
                ' this type is written in the namespace that XmlTypeAttribute gives it.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteInvoiceDetail
        Inherits TargetDelete
        
        ''' <summary>
        ''' The TargetDeleteInvoiceDetail identifier lives only in this field, and EntityId reads
        ''' and writes it directly with no caching or translation.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' No event or notification is raised on change, so code holding this object must
                ' read EntityId again to see a new value.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteInvoice
        Inherits TargetDelete
        
        ''' <summary>
        ''' The private field serves runtime formatters and the public property serves
        ''' XmlSerializer, so both serialization paths for TargetDeleteInvoice see the same data.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Returned as stored; no formatting happens here, and any text form is produced
                ' later by whichever serializer reads the property.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteIncidentResolution
        Inherits TargetDelete
        
        ''' <summary>
        ''' As in every sibling, the field is private, so code outside
        ''' TargetDeleteIncidentResolution can reach the identifier only through EntityId.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Any Guid is accepted; assigning Nothing in VB gives the structure's default
                ' value rather than a null, so no null case reaches the field.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteIncident
        Inherits TargetDelete
        
        ''' <summary>
        ''' Binary serialization of TargetDeleteIncident saves this field under the name
        ''' entityIdField, while XML serialization uses the property name EntityId.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Nothing validates the assignment, so a mistyped identifier is not caught when
                ' EntityId is set.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteImportMap
        Inherits TargetDelete
        
        ''' <summary>
        ''' A TargetDeleteImportMap instance is mutable, so any holder of the reference can change
        ''' EntityId after it was set.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' After assignment, the getter returns this exact Guid, so a set followed by a get
                ' gives back the same value.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteImportJob
        Inherits TargetDelete
        
        ''' <summary>
        ''' VB initializes this structure field when a TargetDeleteImportJob is created, so no
        ''' constructor is needed to make it readable.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Setting EntityId touches only this class's own field and leaves members
                ' inherited from TargetDelete as they were.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteImportFile
        Inherits TargetDelete
        
        ''' <summary>
        ''' When XmlSerializer writes this object in place of a TargetDelete, it marks the element
        ''' with this class's type name, and that mark lets a reader rebuild a
        ''' TargetDeleteImportFile with its EntityId.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Has no side effects, so the serializer may call it any number of times.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteImportData
        Inherits TargetDelete
        
        ''' <summary>
        ''' The only state TargetDeleteImportData adds to what it inherits is this single Guid.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' The new value is used by later serializations; XML already written keeps the
                ' identifier it had at that time.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteImport
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteImport differs from its siblings only by its class name, and so by its XML
        ''' type name; its field and property have the same shape as theirs.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Assignment copies the 16 bytes of the Guid into the field, so later changes to
                ' the caller's variable do not affect this object.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteFixedMonthlyFiscalCalendar
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteFixedMonthlyFiscalCalendar has a different XML type name from
        ''' TargetDeleteMonthlyFiscalCalendar, so the two write different output even though their
        ''' members match.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' The value read here is the one XmlSerializer places in the EntityId element when
                ' it writes this object.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteFax
        Inherits TargetDelete
        
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' During deserialization the value arrives here already parsed from text, so the
                ' setter never handles a string.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteEquipment
        Inherits TargetDelete
        
        ''' <summary>
        ''' A Guid field has no separate missing state, so code that must tell an unset
        ''' TargetDeleteEquipment from a set one has to track that itself.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Apart from deserialization, this setter is the only code that writes the field.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteEmail
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteEmail has no other state of its own, so copying one member by member means
        ''' copying this Guid plus the inherited members.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteDynamic
        Inherits TargetDelete
        
        ''' <summary>
        ''' Unlike the Guid fields, this String can be Nothing, and XmlSerializer then leaves out
        ''' the EntityName element entirely.
        ''' </summary>
        Private entityNameField As String
        
        ''' <summary>
        ''' Stored independently of EntityName; setting one never changes the other, so both must be
        ''' filled for the object to carry a name and an identifier together.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityName() As String
            Get
                ' Returns the name exactly as it was assigned, with no trimming, case change or
                ' check against a list of names.
                Return Me.entityNameField
            End Get
            Set
                ' For example, assigning a name n and then an EntityId g gives this object two
                ' child elements of its own, EntityName holding n and EntityId holding the
                ' 36-character text of g; with EntityName left as Nothing, only EntityId appears.
                Me.entityNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Same Guid getter shape as the fixed-type classes, so code reading EntityId by
                ' name works alike on TargetDeleteDynamic and on them.
                Return Me.entityIdField
            End Get
            Set
                ' The order of setting EntityName and EntityId does not matter, since each setter
                ' touches only its own field.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteDuplicateRuleCondition
        Inherits TargetDelete
        
        ''' <summary>
        ''' Backing field for TargetDeleteDuplicateRuleCondition, written within the XML type that
        ''' XmlTypeAttribute places in its namespace.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Any Guid passes; the object never checks that the identifier belongs to a record
                ' of the kind its class name suggests.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteDuplicateRule
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteDuplicateRule is separate from TargetDeleteDuplicateRuleCondition; despite
        ''' the shared prefix, each derives directly from TargetDelete.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Structures are copied on return, so callers cannot change this object's state
                ' through the result.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteDiscountType
        Inherits TargetDelete
        
        ''' <summary>
        ''' All writes except runtime-formatter deserialization go through the setter, so a check
        ''' added there would cover callers and XmlSerializer alike.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' XmlSerializer uses this same assignment when it reads a TargetDeleteDiscountType
                ' from XML.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteDiscount
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteDiscount and TargetDeleteDiscountType differ only in type name, so choosing
        ''' the class chooses which XML type name is written.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Reading a structure field has no null or range case, so this getter cannot fail.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCustomerRelationship
        Inherits TargetDelete
        
        ''' <summary>
        ''' The one identifier that TargetDeleteCustomerRelationship carries; the class offers no
        ''' way to attach a second.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Called by code that builds the object and by XmlSerializer when reading one, so
                ' any change here affects both directions.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCustomerOpportunityRole
        Inherits TargetDelete
        
        ''' <summary>
        ''' Serializable on TargetDeleteCustomerOpportunityRole covers this field only if
        ''' TargetDelete is serializable too, since runtime serialization walks the whole
        ''' inheritance chain.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Reading EntityId is the same as reading the field, so the serializer and callers
                ' always see the same value.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCustomerAddress
        Inherits TargetDelete
        
        ''' <summary>
        ''' Guid equality compares all 16 bytes, so two TargetDeleteCustomerAddress identifiers
        ''' match only when every byte agrees.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Stores the caller's Guid as given; the class never regenerates or normalizes it.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteContractTemplate
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteContractTemplate holds no references to other objects, so serializing it
        ''' pulls in nothing beyond this Guid and TargetDelete's members.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Setting the same Guid twice is harmless: the field ends up with that value and
                ' nothing else changes.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteContractDetail
        Inherits TargetDelete
        
        ''' <summary>
        ''' The field name entityIdField is the same in every sibling, so in binary data it is the
        ''' recorded type name that keeps them apart.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' XmlSerializer calls this once per write of a TargetDeleteContractDetail to get
                ' the element's value.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteContract
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteContract keeps only a Guid, with no name or display text, so anything
        ''' readable by people must come from elsewhere.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Nothing is cached between writes, so the next XML write of this object picks up
                ' the new identifier.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteContact
        Inherits TargetDelete
        
        ''' <summary>
        ''' A new TargetDeleteContact and one read from XML that lacks EntityId hold the same field
        ''' value.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Accepts only the structure, so callers holding the identifier as text must
                ' convert it to a Guid first.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteConstraintBasedGroup
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteConstraintBasedGroup inherits whatever TargetDelete defines and adds only
        ''' this identifier.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' The field is per instance and not Shared, so setting EntityId never affects
                ' other TargetDeleteConstraintBasedGroup objects.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCompetitor
        Inherits TargetDelete
        
        ''' <summary>
        ''' Separate TargetDeleteCompetitor objects never share this storage, so work on one cannot
        ''' change another's identifier.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Within this class, nothing but the setter can change the value between a set and
                ' a later get.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteColumnMapping
        Inherits TargetDelete
        
        ''' <summary>
        ''' The identifier of a TargetDeleteColumnMapping survives an XML round trip unchanged,
        ''' because a Guid's text form parses back to the same 16 bytes.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' A plain field assignment with no side effects, so setting EntityId on many
                ' objects costs one 16-byte copy each.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCampaignResponse
        Inherits TargetDelete
        
        ''' <summary>
        ''' The only member TargetDeleteCampaignResponse adds to what it inherits from TargetDelete.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' The setter neither returns nor raises anything, so callers get no signal about
                ' whether the value changed.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCampaignActivity
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteCampaignActivity and TargetDeleteCampaign have separate XML type names, so
        ''' one is never read back as the other even though both hold just this field.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' No lazy creation happens here, so the getter never generates a new Guid.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCampaign
        Inherits TargetDelete
        
        ''' <summary>
        ''' The field is not ReadOnly, which deserialization depends on, since the value is written
        ''' after construction.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' XmlSerializer calls this with the parsed EntityId element when it rebuilds a
                ' TargetDeleteCampaign.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteCalendar
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteCalendar's type name differs from both fiscal calendar classes above, so
        ''' each of the three writes its own XML type name.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Reads the same field the setter writes; there is no second copy to keep in step.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteBusinessUnitNewsArticle
        Inherits TargetDelete
        
        ''' <summary>
        ''' TargetDeleteBusinessUnitNewsArticle has no other field of its own, so beyond
        ''' TargetDelete's members its XML holds a single EntityId element.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' The value assigned here before serialization decides which identifier the
                ' written element carries.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetDeleteBusinessTask
        Inherits TargetDelete
        
        ''' <summary>
        ''' Like each other fixed-type class here, TargetDeleteBusinessTask keeps one private Guid
        ''' field and no other state of its own.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Since nothing else writes the field, this returns the default, the last value
                ' assigned, or the value read during deserialization.
                Return Me.entityIdField
            End Get
            Set
                ' Writes the field that the getter above returns; apart from runtime-formatter
                ' deserialization, this pair is the only path between callers and the stored
                ' identifier.
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
End Namespace
