' Defines serializable data classes that mirror a CRM web service's metadata schema, so that
' XmlSerializer can turn the service's XML into objects and back. Small wrapper classes derive
' from CrmNullable, and each carries one typed Value; the metadata classes use those wrappers as
' property types. CrmMetadata is the abstract root, with AttributeMetadata and
' RelationshipMetadata branching from it. Their XmlInclude lists let a reference declared as a
' base type be read or written as any listed subtype. No member holds logic: every property only
' reads or writes its backing field, so all shape rules come from the attributes and the declared
' types.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace QueueManager.Helper.CRMMeta

    
    ''' <summary>
    ''' Wrapper that lets a DisplayMasks value travel as its own element in the CRM schema namespace
    ''' given by XmlType. Because it inherits CrmNullable, whatever that base declares is serialized
    ''' on the same element. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") keeps the designer from trying to open the class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmDisplayMasks
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing store for Value. Nothing initializes it, so it holds the default of DisplayMasks
        ''' until a caller or the deserializer assigns it.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.DisplayMasks
        
        ''' <summary>
        ''' Pass-through property with no range or membership check. It carries no XML attribute, so
        ''' XmlSerializer maps it, not the private field, to a child element named Value.
        ''' </summary>
        Public Property Value() As QueueManager.Helper.CRMMeta.DisplayMasks
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Same single-value wrapper shape, here for IntegerFormat. IntegerAttributeMetadata.Format is
    ''' declared with this type, so changing the shape here changes how that property is read and
    ''' written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmIntegerFormat
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' The Serializable attribute makes binary serialization store this private field by its
        ''' name, so renaming the field changes that stored form even though the XML form is
        ''' unaffected.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.IntegerFormat
        
        ''' <summary>
        ''' Returns and replaces the field directly; whatever IntegerFormat value is assigned is
        ''' kept as given.
        ''' </summary>
        Public Property Value() As QueueManager.Helper.CRMMeta.IntegerFormat
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Wrapper for an ImeMode value. FloatAttributeMetadata and MoneyAttributeMetadata each declare
    ''' an ImeMode property of this type, so both share the element shape defined here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmImeMode
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Holds the wrapped ImeMode and starts at that type's default until assigned.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.ImeMode
        
        ''' <summary>
        ''' The property name matches the XML element name the serializer expects, so renaming it
        ''' breaks round-tripping with the service.
        ''' </summary>
        Public Property Value() As QueueManager.Helper.CRMMeta.ImeMode
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Single-value wrapper for StringFormat, following the same CrmNullable-plus-Value pattern as
    ''' its neighbours.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmStringFormat
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing field for the wrapped StringFormat, left at its type default until set.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.StringFormat
        
        Public Property Value() As QueueManager.Helper.CRMMeta.StringFormat
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Single-value wrapper for DateTimeFormat, built the same way as the other CrmNullable
    ''' subclasses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmDateTimeFormat
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Holds the DateTimeFormat. The setter below stores any value without checking it.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.DateTimeFormat
        
        Public Property Value() As QueueManager.Helper.CRMMeta.DateTimeFormat
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Wrapper for AssociatedMenuBehavior. OneToManyMetadata uses it once, and ManyToManyMetadata
    ''' uses it twice, once for each of its two sides.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmAssociatedMenuBehavior
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing field for the wrapped AssociatedMenuBehavior value.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.AssociatedMenuBehavior
        
        Public Property Value() As QueueManager.Helper.CRMMeta.AssociatedMenuBehavior
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Wrapper for AssociatedMenuGroup, paired in both relationship classes with a behavior, a
    ''' label and an order value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmAssociatedMenuGroup
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing field for the wrapped AssociatedMenuGroup value.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.AssociatedMenuGroup
        
        Public Property Value() As QueueManager.Helper.CRMMeta.AssociatedMenuGroup
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Wrapper for CascadeType. The six cascade properties of OneToManyMetadata all use it, so each
    ''' cascade setting can be absent on its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmCascadeType
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing field for the wrapped CascadeType. Separate wrapper instances keep the six
        ''' cascade settings independent of one another.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.CascadeType
        
        Public Property Value() As QueueManager.Helper.CRMMeta.CascadeType
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Single-value wrapper for PrivilegeType, with the same one-field shape as the other wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmPrivilegeType
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing field for the wrapped PrivilegeType value.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.PrivilegeType
        
        Public Property Value() As QueueManager.Helper.CRMMeta.PrivilegeType
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Wrapper for AttributeType, used by AttributeMetadata.AttributeType so that the attribute
    ''' kind can be left absent instead of defaulting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CrmAttributeType
        Inherits QueueManager.Helper.CRMMeta.CrmNullable
        
        ''' <summary>
        ''' Backing field for the wrapped AttributeType value.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.AttributeType
        
        Public Property Value() As QueueManager.Helper.CRMMeta.AttributeType
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Description of one attribute, holding the members that every attribute kind shares. The
    ''' twelve XmlInclude entries register its subclasses: when a property or array is typed
    ''' AttributeMetadata, XmlSerializer writes xsi:type for a subclass instance and, on reading,
    ''' builds the subclass that xsi:type names. A new subclass needs its own entry here before it
    ''' can be used where AttributeMetadata is expected. The class is not MustInherit, so a plain
    ''' instance is also valid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StateAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.BooleanAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.IntegerAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.MoneyAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.DecimalAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.DateTimeAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.FloatAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.MemoAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StatusAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StringAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.LookupAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.PicklistAttributeMetadata))>  _
    Public Class AttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.CrmMetadata
        
        ''' <summary>
        ''' Schema name string, kept exactly as received; nothing trims it, changes its case or
        ''' replaces Nothing.
        ''' </summary>
        Private schemaNameField As String
        
        ''' <summary>
        ''' Logical name string. Like the other string fields, it is Nothing whenever its element is
        ''' absent from the XML that was read.
        ''' </summary>
        Private logicalNameField As String
        
        ''' <summary>
        ''' Name of the owning entity, stored as a plain string with no link to any entity object.
        ''' </summary>
        Private entityLogicalNameField As String
        
        ''' <summary>
        ''' Declared as the CrmAttributeType wrapper instead of the bare type, so a missing element
        ''' leaves Nothing here rather than a default attribute kind.
        ''' </summary>
        Private attributeTypeField As QueueManager.Helper.CRMMeta.CrmAttributeType
        
        ''' <summary>
        ''' Display name and description both use CrmLabel, and each is set independently of the
        ''' other.
        ''' </summary>
        Private displayNameField As QueueManager.Helper.CRMMeta.CrmLabel
        
        Private descriptionField As QueueManager.Helper.CRMMeta.CrmLabel
        
        ''' <summary>
        ''' A CrmBoolean rather than Boolean, so an absent element stays Nothing instead of
        ''' collapsing to False.
        ''' </summary>
        Private isCustomFieldField As QueueManager.Helper.CRMMeta.CrmBoolean
        
        ''' <summary>
        ''' Wrapped required level. Like every wrapper field, it is Nothing until assigned.
        ''' </summary>
        Private requiredLevelField As QueueManager.Helper.CRMMeta.CrmAttributeRequiredLevel
        
        ''' <summary>
        ''' Typed Object so that each attribute kind can supply a default of its own type. Callers
        ''' must test the runtime type before casting, and XmlSerializer can only write values of
        ''' types it knows, such as primitives or registered classes.
        ''' </summary>
        Private defaultValueField As Object
        
        ''' <summary>
        ''' The three ValidFor flags are separate CrmBoolean references, each possibly Nothing, and
        ''' nothing here keeps them consistent with one another.
        ''' </summary>
        Private validForCreateField As QueueManager.Helper.CRMMeta.CrmBoolean
        
        Private validForReadField As QueueManager.Helper.CRMMeta.CrmBoolean
        
        Private validForUpdateField As QueueManager.Helper.CRMMeta.CrmBoolean
        
        ''' <summary>
        ''' Display mask wrapper, using the CrmDisplayMasks class defined above.
        ''' </summary>
        Private displayMaskField As QueueManager.Helper.CRMMeta.CrmDisplayMasks
        
        ''' <summary>
        ''' These four strings are optional. Each is Nothing unless the XML supplies its element,
        ''' and no member relates them to LogicalName or to one another.
        ''' </summary>
        Private aggregateOfField As String
        
        Private attributeOfField As String
        
        Private yomiOfField As String
        
        Private calculationOfField As String
        
        ''' <summary>
        ''' Plain pass-through accessors, like every property below. Each public property name
        ''' becomes an XML element name, so a rename changes the wire format.
        ''' </summary>
        Public Property SchemaName() As String
            Get
                Return Me.schemaNameField
            End Get
            Set
                Me.schemaNameField = value
            End Set
        End Property
        
        Public Property LogicalName() As String
            Get
                Return Me.logicalNameField
            End Get
            Set
                Me.logicalNameField = value
            End Set
        End Property
        
        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set
                Me.entityLogicalNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored alongside the runtime subclass, but nothing ties the two together: a
        ''' LookupAttributeMetadata will keep any AttributeType value it is given.
        ''' </summary>
        Public Property AttributeType() As QueueManager.Helper.CRMMeta.CrmAttributeType
            Get
                Return Me.attributeTypeField
            End Get
            Set
                Me.attributeTypeField = value
            End Set
        End Property
        
        Public Property DisplayName() As QueueManager.Helper.CRMMeta.CrmLabel
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property
        
        Public Property Description() As QueueManager.Helper.CRMMeta.CrmLabel
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property IsCustomField() As QueueManager.Helper.CRMMeta.CrmBoolean
            Get
                Return Me.isCustomFieldField
            End Get
            Set
                Me.isCustomFieldField = value
            End Set
        End Property
        
        Public Property RequiredLevel() As QueueManager.Helper.CRMMeta.CrmAttributeRequiredLevel
            Get
                Return Me.requiredLevelField
            End Get
            Set
                Me.requiredLevelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a reference-type value stores that same instance, so later changes made
        ''' through another reference show up here too.
        ''' </summary>
        Public Property DefaultValue() As Object
            Get
                Return Me.defaultValueField
            End Get
            Set
                Me.defaultValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each of these three flags is Nothing when its element was missing, so callers must check
        ''' for Nothing before relying on it.
        ''' </summary>
        Public Property ValidForCreate() As QueueManager.Helper.CRMMeta.CrmBoolean
            Get
                Return Me.validForCreateField
            End Get
            Set
                Me.validForCreateField = value
            End Set
        End Property
        
        Public Property ValidForRead() As QueueManager.Helper.CRMMeta.CrmBoolean
            Get
                Return Me.validForReadField
            End Get
            Set
                Me.validForReadField = value
            End Set
        End Property
        
        Public Property ValidForUpdate() As QueueManager.Helper.CRMMeta.CrmBoolean
            Get
                Return Me.validForUpdateField
            End Get
            Set
                Me.validForUpdateField = value
            End Set
        End Property
        
        Public Property DisplayMask() As QueueManager.Helper.CRMMeta.CrmDisplayMasks
            Get
                Return Me.displayMaskField
            End Get
            Set
                Me.displayMaskField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The following four properties share one behavior: each returns exactly what was
        ''' assigned, Nothing included.
        ''' </summary>
        Public Property AggregateOf() As String
            Get
                Return Me.aggregateOfField
            End Get
            Set
                Me.aggregateOfField = value
            End Set
        End Property
        
        Public Property AttributeOf() As String
            Get
                Return Me.attributeOfField
            End Get
            Set
                Me.attributeOfField = value
            End Set
        End Property
        
        Public Property YomiOf() As String
            Get
                Return Me.yomiOfField
            End Get
            Set
                Me.yomiOfField = value
            End Set
        End Property
        
        Public Property CalculationOf() As String
            Get
                Return Me.calculationOfField
            End Get
            Set
                Me.calculationOfField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Abstract root shared by attribute, relationship and entity metadata; only MetadataId lives
    ''' here. MustInherit forbids direct construction, so any element read into a CrmMetadata-typed
    ''' slot needs an xsi:type naming a concrete class. The XmlInclude list makes each registered
    ''' subclass resolvable, including indirect ones such as LookupAttributeMetadata. Every class in
    ''' the namespace uses the same XmlType namespace, so all their elements share one XML
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.AttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.LookupAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.PicklistAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StateAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StatusAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.IntegerAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.FloatAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.DecimalAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.MoneyAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StringAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.MemoAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.BooleanAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.DateTimeAttributeMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.RelationshipMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.OneToManyMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.ManyToManyMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.EntityMetadata)),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public MustInherit Class CrmMetadata
        
        ''' <summary>
        ''' Identifier held as a Key. Every subclass inherits it, and XmlSerializer writes
        ''' base-class members before the subclass's own members.
        ''' </summary>
        Private metadataIdField As QueueManager.Helper.CRMMeta.Key
        
        ''' <summary>
        ''' No setter logic, so an identifier can be replaced at any time, including with Nothing.
        ''' </summary>
        Public Property MetadataId() As QueueManager.Helper.CRMMeta.Key
            Get
                Return Me.metadataIdField
            End Get
            Set
                Me.metadataIdField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Members shared by both relationship kinds. The two XmlInclude entries let a
    ''' RelationshipMetadata-typed reference carry either OneToManyMetadata or ManyToManyMetadata.
    ''' RelationshipType is stored separately from the runtime class, and nothing here checks that
    ''' the two agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.OneToManyMetadata)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.ManyToManyMetadata)),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class RelationshipMetadata
        Inherits QueueManager.Helper.CRMMeta.CrmMetadata
        
        Private schemaNameField As String
        
        ''' <summary>
        ''' Custom-relationship and advanced-find flags are CrmBoolean wrappers, so each can be
        ''' absent (Nothing) instead of False.
        ''' </summary>
        Private isCustomRelationshipField As QueueManager.Helper.CRMMeta.CrmBoolean
        
        ''' <summary>
        ''' Declared as the bare EntityRelationshipType with no CrmNullable wrapper, unlike the
        ''' flags beside it.
        ''' </summary>
        Private relationshipTypeField As QueueManager.Helper.CRMMeta.EntityRelationshipType
        
        Private isValidForAdvancedFindField As QueueManager.Helper.CRMMeta.CrmBoolean
        
        ''' <summary>
        ''' Also a bare type with no wrapper. How an absent element is represented depends on
        ''' SecurityTypes itself.
        ''' </summary>
        Private securityTypeField As QueueManager.Helper.CRMMeta.SecurityTypes
        
        Public Property SchemaName() As String
            Get
                Return Me.schemaNameField
            End Get
            Set
                Me.schemaNameField = value
            End Set
        End Property
        
        Public Property IsCustomRelationship() As QueueManager.Helper.CRMMeta.CrmBoolean
            Get
                Return Me.isCustomRelationshipField
            End Get
            Set
                Me.isCustomRelationshipField = value
            End Set
        End Property
        
        Public Property RelationshipType() As QueueManager.Helper.CRMMeta.EntityRelationshipType
            Get
                Return Me.relationshipTypeField
            End Get
            Set
                Me.relationshipTypeField = value
            End Set
        End Property
        
        Public Property IsValidForAdvancedFind() As QueueManager.Helper.CRMMeta.CrmBoolean
            Get
                Return Me.isValidForAdvancedFindField
            End Get
            Set
                Me.isValidForAdvancedFindField = value
            End Set
        End Property
        
        Public Property SecurityType() As QueueManager.Helper.CRMMeta.SecurityTypes
            Get
                Return Me.securityTypeField
            End Get
            Set
                Me.securityTypeField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Relationship holding two parallel sets of settings, one per side, marked by the suffix 1 or
    ''' 2, plus an intersect entity name and one intersect attribute per side. Nothing enforces that
    ''' both halves of a pair are set; for example, Entity1AssociatedMenuLabel can be filled while
    ''' Entity2AssociatedMenuLabel stays Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ManyToManyMetadata
        Inherits QueueManager.Helper.CRMMeta.RelationshipMetadata
        
        ''' <summary>
        ''' The two side entity names are plain strings with no check that they differ or refer to
        ''' anything.
        ''' </summary>
        Private entity1LogicalNameField As String
        
        Private entity2LogicalNameField As String
        
        ''' <summary>
        ''' Intersect entity name, stored as a single string shared by both sides.
        ''' </summary>
        Private intersectEntityNameField As String
        
        ''' <summary>
        ''' Each side has its own intersect attribute string, kept independently of the entity names
        ''' above.
        ''' </summary>
        Private entity1IntersectAttributeField As String
        
        Private entity2IntersectAttributeField As String
        
        ''' <summary>
        ''' The menu settings come in four per-side pairs (behavior, label, group, order), eight
        ''' fields in all, each independently nullable.
        ''' </summary>
        Private entity1AssociatedMenuBehaviorField As QueueManager.Helper.CRMMeta.CrmAssociatedMenuBehavior
        
        Private entity1AssociatedMenuLabelField As QueueManager.Helper.CRMMeta.CrmLabel
        
        Private entity2AssociatedMenuBehaviorField As QueueManager.Helper.CRMMeta.CrmAssociatedMenuBehavior
        
        Private entity2AssociatedMenuLabelField As QueueManager.Helper.CRMMeta.CrmLabel
        
        Private entity1AssociatedMenuGroupField As QueueManager.Helper.CRMMeta.CrmAssociatedMenuGroup
        
        Private entity2AssociatedMenuGroupField As QueueManager.Helper.CRMMeta.CrmAssociatedMenuGroup
        
        ''' <summary>
        ''' Menu order is a CrmNumber, so a missing order reads back as Nothing rather than 0.
        ''' </summary>
        Private entity1AssociatedMenuOrderField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private entity2AssociatedMenuOrderField As QueueManager.Helper.CRMMeta.CrmNumber
        
        ''' <summary>
        ''' Returns the stored name unchanged. Like every accessor in this class, it adds no
        ''' normalization or validation.
        ''' </summary>
        Public Property Entity1LogicalName() As String
            Get
                Return Me.entity1LogicalNameField
            End Get
            Set
                Me.entity1LogicalNameField = value
            End Set
        End Property
        
        Public Property Entity2LogicalName() As String
            Get
                Return Me.entity2LogicalNameField
            End Get
            Set
                Me.entity2LogicalNameField = value
            End Set
        End Property
        
        Public Property IntersectEntityName() As String
            Get
                Return Me.intersectEntityNameField
            End Get
            Set
                Me.intersectEntityNameField = value
            End Set
        End Property
        
        Public Property Entity1IntersectAttribute() As String
            Get
                Return Me.entity1IntersectAttributeField
            End Get
            Set
                Me.entity1IntersectAttributeField = value
            End Set
        End Property
        
        Public Property Entity2IntersectAttribute() As String
            Get
                Return Me.entity2IntersectAttributeField
            End Get
            Set
                Me.entity2IntersectAttributeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Per-side behavior wrapper. Swapping sides means swapping every field whose name ends in
        ''' 1 or 2, because nothing links them.
        ''' </summary>
        Public Property Entity1AssociatedMenuBehavior() As QueueManager.Helper.CRMMeta.CrmAssociatedMenuBehavior
            Get
                Return Me.entity1AssociatedMenuBehaviorField
            End Get
            Set
                Me.entity1AssociatedMenuBehaviorField = value
            End Set
        End Property
        
        Public Property Entity1AssociatedMenuLabel() As QueueManager.Helper.CRMMeta.CrmLabel
            Get
                Return Me.entity1AssociatedMenuLabelField
            End Get
            Set
                Me.entity1AssociatedMenuLabelField = value
            End Set
        End Property
        
        Public Property Entity2AssociatedMenuBehavior() As QueueManager.Helper.CRMMeta.CrmAssociatedMenuBehavior
            Get
                Return Me.entity2AssociatedMenuBehaviorField
            End Get
            Set
                Me.entity2AssociatedMenuBehaviorField = value
            End Set
        End Property
        
        Public Property Entity2AssociatedMenuLabel() As QueueManager.Helper.CRMMeta.CrmLabel
            Get
                Return Me.entity2AssociatedMenuLabelField
            End Get
            Set
                Me.entity2AssociatedMenuLabelField = value
            End Set
        End Property
        
        Public Property Entity1AssociatedMenuGroup() As QueueManager.Helper.CRMMeta.CrmAssociatedMenuGroup
            Get
                Return Me.entity1AssociatedMenuGroupField
            End Get
            Set
                Me.entity1AssociatedMenuGroupField = value
            End Set
        End Property
        
        Public Property Entity2AssociatedMenuGroup() As QueueManager.Helper.CRMMeta.CrmAssociatedMenuGroup
            Get
                Return Me.entity2AssociatedMenuGroupField
            End Get
            Set
                Me.entity2AssociatedMenuGroupField = value
            End Set
        End Property
        
        Public Property Entity1AssociatedMenuOrder() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.entity1AssociatedMenuOrderField
            End Get
            Set
                Me.entity1AssociatedMenuOrderField = value
            End Set
        End Property
        
        Public Property Entity2AssociatedMenuOrder() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.entity2AssociatedMenuOrderField
            End Get
            Set
                Me.entity2AssociatedMenuOrderField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Relationship with a referenced side and a referencing side, each named by an entity string
    ''' and an attribute string, plus six cascade settings. Unlike ManyToManyMetadata, the four
    ''' associated-menu settings appear only once here, not once per side.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class OneToManyMetadata
        Inherits QueueManager.Helper.CRMMeta.RelationshipMetadata
        
        ''' <summary>
        ''' Six cascade settings, one per operation named in each field. Each is a separate
        ''' CrmCascadeType that is Nothing when its element is missing, and none falls back to
        ''' another.
        ''' </summary>
        Private cascadeAssignField As QueueManager.Helper.CRMMeta.CrmCascadeType
        
        Private cascadeDeleteField As QueueManager.Helper.CRMMeta.CrmCascadeType
        
        Private cascadeMergeField As QueueManager.Helper.CRMMeta.CrmCascadeType
        
        Private cascadeReparentField As QueueManager.Helper.CRMMeta.CrmCascadeType
        
        Private cascadeShareField As QueueManager.Helper.CRMMeta.CrmCascadeType
        
        Private cascadeUnshareField As QueueManager.Helper.CRMMeta.CrmCascadeType
        
        ''' <summary>
        ''' The referenced and referencing names are four plain strings; nothing checks that they
        ''' are set or that they name real entities or attributes.
        ''' </summary>
        Private referencedAttributeField As String
        
        Private referencedEntityField As String
        
        Private referencingAttributeField As String
        
        Private referencingEntityField As String
        
        ''' <summary>
        ''' The single set of associated-menu settings uses the same wrapper and label types as each
        ''' side of ManyToManyMetadata.
        ''' </summary>
        Private associatedMenuBehaviorField As QueueManager.Helper.CRMMeta.CrmAssociatedMenuBehavior
        
        Private associatedMenuGroupField As QueueManager.Helper.CRMMeta.CrmAssociatedMenuGroup
        
        Private associatedMenuOrderField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private associatedMenuLabelField As QueueManager.Helper.CRMMeta.CrmLabel
        
        ''' <summary>
        ''' Pass-through, like the other five cascade properties; assigning one leaves the rest
        ''' unchanged.
        ''' </summary>
        Public Property CascadeAssign() As QueueManager.Helper.CRMMeta.CrmCascadeType
            Get
                Return Me.cascadeAssignField
            End Get
            Set
                Me.cascadeAssignField = value
            End Set
        End Property
        
        Public Property CascadeDelete() As QueueManager.Helper.CRMMeta.CrmCascadeType
            Get
                Return Me.cascadeDeleteField
            End Get
            Set
                Me.cascadeDeleteField = value
            End Set
        End Property
        
        Public Property CascadeMerge() As QueueManager.Helper.CRMMeta.CrmCascadeType
            Get
                Return Me.cascadeMergeField
            End Get
            Set
                Me.cascadeMergeField = value
            End Set
        End Property
        
        Public Property CascadeReparent() As QueueManager.Helper.CRMMeta.CrmCascadeType
            Get
                Return Me.cascadeReparentField
            End Get
            Set
                Me.cascadeReparentField = value
            End Set
        End Property
        
        Public Property CascadeShare() As QueueManager.Helper.CRMMeta.CrmCascadeType
            Get
                Return Me.cascadeShareField
            End Get
            Set
                Me.cascadeShareField = value
            End Set
        End Property
        
        Public Property CascadeUnshare() As QueueManager.Helper.CRMMeta.CrmCascadeType
            Get
                Return Me.cascadeUnshareField
            End Get
            Set
                Me.cascadeUnshareField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored string as is. Nothing is derived from, or kept in step with,
        ''' ReferencingAttribute.
        ''' </summary>
        Public Property ReferencedAttribute() As String
            Get
                Return Me.referencedAttributeField
            End Get
            Set
                Me.referencedAttributeField = value
            End Set
        End Property
        
        Public Property ReferencedEntity() As String
            Get
                Return Me.referencedEntityField
            End Get
            Set
                Me.referencedEntityField = value
            End Set
        End Property
        
        Public Property ReferencingAttribute() As String
            Get
                Return Me.referencingAttributeField
            End Get
            Set
                Me.referencingAttributeField = value
            End Set
        End Property
        
        Public Property ReferencingEntity() As String
            Get
                Return Me.referencingEntityField
            End Get
            Set
                Me.referencingEntityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Behavior, group, order and label are read and written separately; setting one does not
        ''' fill in the others.
        ''' </summary>
        Public Property AssociatedMenuBehavior() As QueueManager.Helper.CRMMeta.CrmAssociatedMenuBehavior
            Get
                Return Me.associatedMenuBehaviorField
            End Get
            Set
                Me.associatedMenuBehaviorField = value
            End Set
        End Property
        
        Public Property AssociatedMenuGroup() As QueueManager.Helper.CRMMeta.CrmAssociatedMenuGroup
            Get
                Return Me.associatedMenuGroupField
            End Get
            Set
                Me.associatedMenuGroupField = value
            End Set
        End Property
        
        Public Property AssociatedMenuOrder() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.associatedMenuOrderField
            End Get
            Set
                Me.associatedMenuOrderField = value
            End Set
        End Property
        
        Public Property AssociatedMenuLabel() As QueueManager.Helper.CRMMeta.CrmLabel
            Get
                Return Me.associatedMenuLabelField
            End Get
            Set
                Me.associatedMenuLabelField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Attribute metadata that adds only a list of target names. When an instance is serialized,
    ''' XmlSerializer writes MetadataId first, then the AttributeMetadata members in declaration
    ''' order from SchemaName to CalculationOf, and then Targets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class LookupAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        ''' <summary>
        ''' The getter hands out this same array, not a copy, so changing its items through the
        ''' returned reference changes this object's state.
        ''' </summary>
        Private targetsField() As String
        
        ''' <summary>
        ''' XmlArrayItem names each entry Target, so Targets = {"x", "y"} is written as one Targets
        ''' element holding two Target elements. With IsNullable set to False, a Nothing entry is
        ''' left out rather than written as xsi:nil, so {"x", Nothing} reads back with one item.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Target", IsNullable:=false)>  _
        Public Property Targets() As String()
            Get
                Return Me.targetsField
            End Get
            Set
                Me.targetsField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Attribute metadata that adds an array of Option entries. It is a sibling of the State and
    ''' Status variants, not their base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PicklistAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        ''' <summary>
        ''' Array field that is Nothing when the Options element is absent; an empty Options element
        ''' gives an empty array instead.
        ''' </summary>
        Private optionsField() As QueueManager.Helper.CRMMeta.Option
        
        ''' <summary>
        ''' With no element name given, each entry is written as an Option element. A StateOption or
        ''' StatusOption placed here gets an xsi:type, which Option's XmlInclude entries allow, and
        ''' Nothing entries are dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Options() As QueueManager.Helper.CRMMeta.Option()
            Get
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' The brackets around Option are needed because Option is a VB keyword; they let the word
    ''' serve as a class name. The class pairs a numeric value with its label and is the base of
    ''' StateOption and StatusOption.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StatusOption)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueueManager.Helper.CRMMeta.StateOption)),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class [Option]
        
        ''' <summary>
        ''' Value is a CrmNumber, so an option whose value element is missing reads back as Nothing
        ''' rather than 0.
        ''' </summary>
        Private valueField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private labelField As QueueManager.Helper.CRMMeta.CrmLabel
        
        ''' <summary>
        ''' Plain accessor. Nothing checks that option values are unique within an Options array.
        ''' </summary>
        Public Property Value() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The label is stored separately from the value, and the two are never validated against
        ''' each other.
        ''' </summary>
        Public Property Label() As QueueManager.Helper.CRMMeta.CrmLabel
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Extends Option with DefaultStatus, a number, and InvariantName, a string, and stores both
    ''' exactly as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class StateOption
        Inherits QueueManager.Helper.CRMMeta.Option
        
        ''' <summary>
        ''' No lookup links DefaultStatus to any StatusOption, so matching the two is left to
        ''' callers.
        ''' </summary>
        Private defaultStatusField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private invariantNameField As String
        
        Public Property DefaultStatus() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.defaultStatusField
            End Get
            Set
                Me.defaultStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' InvariantName is a plain string: Nothing when absent, and otherwise unchanged in case
        ''' and spacing.
        ''' </summary>
        Public Property InvariantName() As String
            Get
                Return Me.invariantNameField
            End Get
            Set
                Me.invariantNameField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Extends Option with a single State number. Nothing in the class links it to a StateOption
    ''' instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class StatusOption
        Inherits QueueManager.Helper.CRMMeta.Option
        
        ''' <summary>
        ''' Backing field for State, declared as CrmNumber so that an absent value stays
        ''' distinguishable from 0.
        ''' </summary>
        Private stateField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Public Property State() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Attribute metadata whose Options array is typed StateOption rather than Option, so each
    ''' entry also carries DefaultStatus and InvariantName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class StateAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        Private optionsField() As QueueManager.Helper.CRMMeta.StateOption
        
        ''' <summary>
        ''' Entries are written as StateOption elements by default naming, and Nothing entries are
        ''' skipped because IsNullable is False.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Options() As QueueManager.Helper.CRMMeta.StateOption()
            Get
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Attribute metadata whose Options array is typed StatusOption, giving each entry its State
    ''' number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class StatusAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        Private optionsField() As QueueManager.Helper.CRMMeta.StatusOption
        
        ''' <summary>
        ''' Entries are written as StatusOption elements. As in the other Options arrays, the getter
        ''' returns the stored array itself.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property Options() As QueueManager.Helper.CRMMeta.StatusOption()
            Get
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Bounds and a format for a numeric attribute, each wrapped so that it can be absent. The
    ''' setters never compare the two bounds, so MinValue 10 with MaxValue 5 is stored unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class IntegerAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        ''' <summary>
        ''' Minimum and maximum are separate CrmNumber references, and either can be Nothing while
        ''' the other is set.
        ''' </summary>
        Private minValueField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private maxValueField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private formatField As QueueManager.Helper.CRMMeta.CrmIntegerFormat
        
        Public Property MinValue() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.minValueField
            End Get
            Set
                Me.minValueField = value
            End Set
        End Property
        
        Public Property MaxValue() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.maxValueField
            End Get
            Set
                Me.maxValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Format uses the CrmIntegerFormat wrapper defined above.
        ''' </summary>
        Public Property Format() As QueueManager.Helper.CRMMeta.CrmIntegerFormat
            Get
                Return Me.formatField
            End Get
            Set
                Me.formatField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Bounds held as CrmFloat, plus a Precision count and an ImeMode. DecimalAttributeMetadata
    ''' uses CrmDouble bounds and has no ImeMode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class FloatAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        ''' <summary>
        ''' The bounds use CrmFloat here, while the Decimal and Money classes use CrmDouble, so code
        ''' shared across the three cannot assume one bound type.
        ''' </summary>
        Private minValueField As QueueManager.Helper.CRMMeta.CrmFloat
        
        Private maxValueField As QueueManager.Helper.CRMMeta.CrmFloat
        
        ''' <summary>
        ''' Precision is stored as given; nothing here applies it to MinValue or MaxValue.
        ''' </summary>
        Private precisionField As QueueManager.Helper.CRMMeta.CrmNumber
        
        ''' <summary>
        ''' ImeMode wrapper field, which can be Nothing when the element is absent.
        ''' </summary>
        Private imeModeField As QueueManager.Helper.CRMMeta.CrmImeMode
        
        Public Property MinValue() As QueueManager.Helper.CRMMeta.CrmFloat
            Get
                Return Me.minValueField
            End Get
            Set
                Me.minValueField = value
            End Set
        End Property
        
        Public Property MaxValue() As QueueManager.Helper.CRMMeta.CrmFloat
            Get
                Return Me.maxValueField
            End Get
            Set
                Me.maxValueField = value
            End Set
        End Property
        
        Public Property Precision() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.precisionField
            End Get
            Set
                Me.precisionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name ImeMode matches a type name in this namespace, which is why types are
        ''' written fully qualified throughout the file.
        ''' </summary>
        Public Property ImeMode() As QueueManager.Helper.CRMMeta.CrmImeMode
            Get
                Return Me.imeModeField
            End Get
            Set
                Me.imeModeField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Has the same MinValue, MaxValue and Precision shape as MoneyAttributeMetadata, but no
    ''' PrecisionSource or ImeMode.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DecimalAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        ''' <summary>
        ''' CrmDouble bounds, matching MoneyAttributeMetadata and differing from the CrmFloat bounds
        ''' in FloatAttributeMetadata.
        ''' </summary>
        Private minValueField As QueueManager.Helper.CRMMeta.CrmDouble
        
        Private maxValueField As QueueManager.Helper.CRMMeta.CrmDouble
        
        ''' <summary>
        ''' Precision count, stored without any effect on the bounds.
        ''' </summary>
        Private precisionField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Public Property MinValue() As QueueManager.Helper.CRMMeta.CrmDouble
            Get
                Return Me.minValueField
            End Get
            Set
                Me.minValueField = value
            End Set
        End Property
        
        Public Property MaxValue() As QueueManager.Helper.CRMMeta.CrmDouble
            Get
                Return Me.maxValueField
            End Get
            Set
                Me.maxValueField = value
            End Set
        End Property
        
        Public Property Precision() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.precisionField
            End Get
            Set
                Me.precisionField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Bounds, Precision, PrecisionSource and ImeMode for a money attribute. Precision and
    ''' PrecisionSource are separate CrmNumber values, and nothing here derives one from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class MoneyAttributeMetadata
        Inherits QueueManager.Helper.CRMMeta.AttributeMetadata
        
        Private minValueField As QueueManager.Helper.CRMMeta.CrmDouble
        
        Private maxValueField As QueueManager.Helper.CRMMeta.CrmDouble
        
        Private precisionField As QueueManager.Helper.CRMMeta.CrmNumber
        
        ''' <summary>
        ''' PrecisionSource is independent of precisionField; setting one leaves the other
        ''' unchanged.
        ''' </summary>
        Private precisionSourceField As QueueManager.Helper.CRMMeta.CrmNumber
        
        Private imeModeField As QueueManager.Helper.CRMMeta.CrmImeMode
        
        Public Property MinValue() As QueueManager.Helper.CRMMeta.CrmDouble
            Get
                Return Me.minValueField
            End Get
            Set
                Me.minValueField = value
            End Set
        End Property
        
        Public Property MaxValue() As QueueManager.Helper.CRMMeta.CrmDouble
            Get
                Return Me.maxValueField
            End Get
            Set
                Me.maxValueField = value
            End Set
        End Property
        
        Public Property Precision() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.precisionField
            End Get
            Set
                Me.precisionField = value
            End Set
        End Property
        
        Public Property PrecisionSource() As QueueManager.Helper.CRMMeta.CrmNumber
            Get
                Return Me.precisionSourceField
            End Get
            Set
                Me.precisionSourceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same CrmImeMode wrapper type as FloatAttributeMetadata.ImeMode, so both serialize their
        ''' ImeMode element the same way.
        ''' </summary>
        Public Property ImeMode() As QueueManager.Helper.CRMMeta.CrmImeMode
            Get
                Return Me.imeModeField
            End Get
            Set
                Me.imeModeField = value
            End Set
        End Property
    End Class

End Namespace
