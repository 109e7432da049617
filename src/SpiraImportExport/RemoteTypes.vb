Namespace SpiraImportExport
    
    ''' <summary>
    ''' Plain data classes that the XML serializer turns into the service's SOAP elements and back
    ''' again. Each public property only reads or writes one private field, with no checks. What
    ''' reaches the XML depends on the field's type. A plain Integer, Boolean or Date is always
    ''' written, as 0, False or 0001-01-01T00:00:00 if it was never set. A nullable marked
    ''' IsNullable is written as an element with xsi:nil="true", and a String left as Nothing is
    ''' left out. Classes with no members still serialize as empty elements, and any child content
    ''' the server sends inside them is skipped on reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteDataMapping
        
        ''' <summary>
        ''' Nullable, so a mapping can be built without a project id. Through the IsNullable
        ''' property below, Nothing is still sent as a nil ProjectId element rather than dropped.
        ''' </summary>
        Private projectIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A plain Integer, so an unset internal id is sent as 0. A response that lacks the element
        ''' also leaves 0 here, which looks the same as a real id of 0.
        ''' </summary>
        Private internalIdField As Integer
        
        ''' <summary>
        ''' Held as text with no format or length check. When it is Nothing, the ExternalKey element
        ''' is left out of the XML entirely, so the server sees no key at all.
        ''' </summary>
        Private externalKeyField As String
        
        ''' <summary>
        ''' On reading, an element marked nil and a missing element both leave this property as
        ''' Nothing. Check HasValue before reading Value, because Value throws
        ''' InvalidOperationException when there is no value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ProjectId() As System.Nullable(Of Integer)
            Get
                Return Me.projectIdField
            End Get
            Set
                ' The setter stores whatever it is given, including negative numbers. Nothing here
                ' checks that the id refers to an existing project.
                Me.projectIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The type is not nullable, so this property never returns Nothing. That also means
        ''' callers cannot tell whether the server actually sent a value.
        ''' </summary>
        Public Property InternalId() As Integer
            Get
                ' DebuggerStepThrough on the class makes the debugger step over these accessors.
                ' Put breakpoints in the calling code to see values being set.
                Return Me.internalIdField
            End Get
            Set
                Me.internalIdField = value
            End Set
        End Property
        
        Public Property ExternalKey() As String
            Get
                Return Me.externalKeyField
            End Get
            Set
                Me.externalKeyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status, type, priority, severity and opener are plain Integers: a new incident starts them
    ''' at 0, which the sync's lookups turn into -1 when no mapping is found. The other ids and the
    ''' custom lists are nullable, as an incident may have none.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteIncident
        
        ''' <summary>
        ''' Nullable, so an incident without an id can be represented. Because the property carries
        ''' IsNullable, Nothing travels as a nil element and the IncidentId element is present in
        ''' every request.
        ''' </summary>
        Private incidentIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Not nullable. A new instance holds 0 until ProjectId is set, and that 0 is what gets
        ''' sent.
        ''' </summary>
        Private projectIdField As Integer
        
        Private incidentStatusIdField As Integer
        
        Private incidentTypeIdField As Integer
        
        Private priorityIdField As Integer
        
        Private severityIdField As Integer
        
        Private openerIdField As Integer
        
        ''' <summary>
        ''' Nullable, unlike the opener id above. An incident with no owner goes out with a nil
        ''' OwnerId and comes back as Nothing, not as 0.
        ''' </summary>
        Private ownerIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The detected and resolved release ids are independent nullable values. Nothing in this
        ''' class requires either one, or relates one to the other.
        ''' </summary>
        Private detectedReleaseIdField As System.Nullable(Of Integer)
        
        Private resolvedReleaseIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Name and Description are raw text. The serializer escapes characters such as &lt; and
        ''' &amp; while writing, so callers should pass unescaped text. A Nothing value omits the
        ''' element.
        ''' </summary>
        Private nameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Nullable, unlike LastUpdateDate below. An unset creation date is sent as a nil element,
        ''' while an unset last update date is sent as 0001-01-01T00:00:00.
        ''' </summary>
        Private creationDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A plain Date is always written. If a caller never assigns it, the default value
        ''' 0001-01-01 00:00:00 is what the server receives.
        ''' </summary>
        Private lastUpdateDateField As Date
        
        ''' <summary>
        ''' Text01 to Text10 are ten String slots handled the same way: each is sent only when it is
        ''' not Nothing. The number in the name is the only thing tying a value to its element, so
        ''' mixing up two properties swaps which element carries the value.
        ''' </summary>
        Private text01Field As String
        
        Private text02Field As String
        
        Private text03Field As String
        
        Private text04Field As String
        
        Private text05Field As String
        
        Private text06Field As String
        
        Private text07Field As String
        
        Private text08Field As String
        
        Private text09Field As String
        
        Private text10Field As String
        
        ''' <summary>
        ''' List01 to List10 are ten nullable Integer slots. Unlike the text slots, an unset list
        ''' slot is still written, as a nil element, because each property carries IsNullable.
        ''' </summary>
        Private list01Field As System.Nullable(Of Integer)
        
        Private list02Field As System.Nullable(Of Integer)
        
        Private list03Field As System.Nullable(Of Integer)
        
        Private list04Field As System.Nullable(Of Integer)
        
        Private list05Field As System.Nullable(Of Integer)
        
        Private list06Field As System.Nullable(Of Integer)
        
        Private list07Field As System.Nullable(Of Integer)
        
        Private list08Field As System.Nullable(Of Integer)
        
        Private list09Field As System.Nullable(Of Integer)
        
        Private list10Field As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property IncidentId() As System.Nullable(Of Integer)
            Get
                Return Me.incidentIdField
            End Get
            Set
                Me.incidentIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter does no range check. A 0 or negative project id passes straight through into
        ''' the request.
        ''' </summary>
        Public Property ProjectId() As Integer
            Get
                Return Me.projectIdField
            End Get
            Set
                Me.projectIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status, type, priority and severity share this shape: plain Integers with pass-through
        ''' accessors. Each one is always present in the XML.
        ''' </summary>
        Public Property IncidentStatusId() As Integer
            Get
                Return Me.incidentStatusIdField
            End Get
            Set
                Me.incidentStatusIdField = value
            End Set
        End Property
        
        Public Property IncidentTypeId() As Integer
            Get
                Return Me.incidentTypeIdField
            End Get
            Set
                Me.incidentTypeIdField = value
            End Set
        End Property
        
        Public Property PriorityId() As Integer
            Get
                Return Me.priorityIdField
            End Get
            Set
                Me.priorityIdField = value
            End Set
        End Property
        
        Public Property SeverityId() As Integer
            Get
                Return Me.severityIdField
            End Get
            Set
                Me.severityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' OpenerId is a plain Integer, while OwnerId below is nullable. The opener element is sent
        ''' in every request, but the owner element may be nil.
        ''' </summary>
        Public Property OpenerId() As Integer
            Get
                Return Me.openerIdField
            End Get
            Set
                Me.openerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property OwnerId() As System.Nullable(Of Integer)
            Get
                Return Me.ownerIdField
            End Get
            Set
                Me.ownerIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DetectedReleaseId() As System.Nullable(Of Integer)
            Get
                ' Returns the stored Nullable unchanged. A Nothing here means no detected release
                ' was sent or received, not release 0.
                Return Me.detectedReleaseIdField
            End Get
            Set
                Me.detectedReleaseIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ResolvedReleaseId() As System.Nullable(Of Integer)
            Get
                Return Me.resolvedReleaseIdField
            End Get
            Set
                Me.resolvedReleaseIdField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing CreationDate read back means the element was nil or missing. This class does
        ''' not fill in a date of its own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CreationDate() As System.Nullable(Of Date)
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Kind of the assigned Date changes the text written. Utc values get a Z suffix, Local
        ''' values get a time-zone offset, and Unspecified values get neither. Mixing kinds can
        ''' therefore shift the time the server reads.
        ''' </summary>
        Public Property LastUpdateDate() As Date
            Get
                Return Me.lastUpdateDateField
            End Get
            Set
                Me.lastUpdateDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting a text slot back to Nothing removes its element from the next request rather
        ''' than sending a blank value.
        ''' </summary>
        Public Property Text01() As String
            Get
                Return Me.text01Field
            End Get
            Set
                Me.text01Field = value
            End Set
        End Property
        
        Public Property Text02() As String
            Get
                Return Me.text02Field
            End Get
            Set
                Me.text02Field = value
            End Set
        End Property
        
        Public Property Text03() As String
            Get
                Return Me.text03Field
            End Get
            Set
                Me.text03Field = value
            End Set
        End Property
        
        Public Property Text04() As String
            Get
                Return Me.text04Field
            End Get
            Set
                Me.text04Field = value
            End Set
        End Property
        
        Public Property Text05() As String
            Get
                Return Me.text05Field
            End Get
            Set
                Me.text05Field = value
            End Set
        End Property
        
        Public Property Text06() As String
            Get
                Return Me.text06Field
            End Get
            Set
                Me.text06Field = value
            End Set
        End Property
        
        Public Property Text07() As String
            Get
                Return Me.text07Field
            End Get
            Set
                Me.text07Field = value
            End Set
        End Property
        
        Public Property Text08() As String
            Get
                Return Me.text08Field
            End Get
            Set
                Me.text08Field = value
            End Set
        End Property
        
        Public Property Text09() As String
            Get
                Return Me.text09Field
            End Get
            Set
                Me.text09Field = value
            End Set
        End Property
        
        Public Property Text10() As String
            Get
                Return Me.text10Field
            End Get
            Set
                Me.text10Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' In VB, List01 = 0 yields Nothing when the slot is empty, and an If statement treats that
        ''' as False. Use HasValue to test whether a list slot is empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List01() As System.Nullable(Of Integer)
            Get
                Return Me.list01Field
            End Get
            Set
                Me.list01Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List02() As System.Nullable(Of Integer)
            Get
                Return Me.list02Field
            End Get
            Set
                Me.list02Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List03() As System.Nullable(Of Integer)
            Get
                Return Me.list03Field
            End Get
            Set
                Me.list03Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List04() As System.Nullable(Of Integer)
            Get
                Return Me.list04Field
            End Get
            Set
                Me.list04Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List05() As System.Nullable(Of Integer)
            Get
                Return Me.list05Field
            End Get
            Set
                Me.list05Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List06() As System.Nullable(Of Integer)
            Get
                Return Me.list06Field
            End Get
            Set
                Me.list06Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List07() As System.Nullable(Of Integer)
            Get
                Return Me.list07Field
            End Get
            Set
                Me.list07Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List08() As System.Nullable(Of Integer)
            Get
                Return Me.list08Field
            End Get
            Set
                Me.list08Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List09() As System.Nullable(Of Integer)
            Get
                Return Me.list09Field
            End Get
            Set
                Me.list09Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property List10() As System.Nullable(Of Integer)
            Get
                Return Me.list10Field
            End Get
            Set
                Me.list10Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries one resolution text against one incident id. Here IncidentId is a plain Integer,
    ''' unlike in RemoteIncident, so a resolution always names an incident, and names 0 if it was
    ''' never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteIncidentResolution
        
        Private incidentIdField As Integer
        
        ''' <summary>
        ''' Nullable creator id. Nothing is written as a nil CreatorId element.
        ''' </summary>
        Private creatorIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The resolution text. Nothing omits the element, so nothing here forces a resolution to
        ''' have any text.
        ''' </summary>
        Private resolutionField As String
        
        ''' <summary>
        ''' Not nullable, so a resolution built without a creation date is sent with
        ''' 0001-01-01T00:00:00.
        ''' </summary>
        Private creationDateField As Date
        
        Public Property IncidentId() As Integer
            Get
                Return Me.incidentIdField
            End Get
            Set
                Me.incidentIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CreatorId() As System.Nullable(Of Integer)
            Get
                Return Me.creatorIdField
            End Get
            Set
                Me.creatorIdField = value
            End Set
        End Property
        
        Public Property Resolution() As String
            Get
                Return Me.resolutionField
            End Get
            Set
                Me.resolutionField = value
            End Set
        End Property
        
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ReleaseId is the only nullable member. Every other value-type field, including Active and
    ''' all three dates, is written in every request, while the String fields are omitted when
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteRelease
        
        ''' <summary>
        ''' Nothing here means the release has no id. With IsNullable on the property, it is sent as
        ''' a nil ReleaseId element.
        ''' </summary>
        Private releaseIdField As System.Nullable(Of Integer)
        
        Private projectIdField As Integer
        
        ''' <summary>
        ''' CreatorId is a plain Integer here but a nullable one in RemoteIncidentResolution. Code
        ''' that copies between the two must decide what a Nothing creator becomes.
        ''' </summary>
        Private creatorIdField As Integer
        
        Private nameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' VersionNumber is kept as text and never parsed. A value such as 1.2.3 survives exactly
        ''' as written.
        ''' </summary>
        Private versionNumberField As String
        
        ''' <summary>
        ''' Boolean defaults to False. A release object built here without setting Active is
        ''' therefore sent as inactive.
        ''' </summary>
        Private activeField As Boolean
        
        Private creationDateField As Date
        
        ''' <summary>
        ''' StartDate and EndDate are separate Dates with no check between them. An EndDate earlier
        ''' than StartDate is sent unchanged, and an unset date is 0001-01-01.
        ''' </summary>
        Private startDateField As Date
        
        Private endDateField As Date
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ReleaseId() As System.Nullable(Of Integer)
            Get
                Return Me.releaseIdField
            End Get
            Set
                Me.releaseIdField = value
            End Set
        End Property
        
        Public Property ProjectId() As Integer
            Get
                Return Me.projectIdField
            End Get
            Set
                Me.projectIdField = value
            End Set
        End Property
        
        Public Property CreatorId() As Integer
            Get
                Return Me.creatorIdField
            End Get
            Set
                Me.creatorIdField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property VersionNumber() As String
            Get
                Return Me.versionNumberField
            End Get
            Set
                Me.versionNumberField = value
            End Set
        End Property
        
        Public Property Active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set
                Me.activeField = value
            End Set
        End Property
        
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
            End Set
        End Property
        
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only an optional user id and a user name. No other user detail passes through this
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteUser
        
        ''' <summary>
        ''' Nullable with IsNullable on its property, so a user without an id round-trips as
        ''' Nothing.
        ''' </summary>
        Private userIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' No trimming or case folding is applied. Any comparison of user names is left to the code
        ''' that reads this property.
        ''' </summary>
        Private userNameField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property UserId() As System.Nullable(Of Integer)
            Get
                Return Me.userIdField
            End Get
            Set
                Me.userIdField = value
            End Set
        End Property
        
        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Serializable lets binary formatters copy the private fields directly, bypassing the
    ''' properties. Every id in this class is a plain Integer, so it never writes a nil element, and
    ''' an unset id goes out as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteCustomProperty
        
        Private customPropertyIdField As Integer
        
        Private projectIdField As Integer
        
        ''' <summary>
        ''' The meaning of each type id is defined by the server. No constants for the values are
        ''' declared in this class.
        ''' </summary>
        Private customPropertyTypeIdField As Integer
        
        ''' <summary>
        ''' The property name is plain text. Nothing omits the element, so a property without a name
        ''' still serializes.
        ''' </summary>
        Private customPropertyNameField As String
        
        Public Property CustomPropertyId() As Integer
            Get
                Return Me.customPropertyIdField
            End Get
            Set
                Me.customPropertyIdField = value
            End Set
        End Property
        
        Public Property ProjectId() As Integer
            Get
                Return Me.projectIdField
            End Get
            Set
                Me.projectIdField = value
            End Set
        End Property
        
        Public Property CustomPropertyTypeId() As Integer
            Get
                Return Me.customPropertyTypeIdField
            End Get
            Set
                Me.customPropertyTypeIdField = value
            End Set
        End Property
        
        Public Property CustomPropertyName() As String
            Get
                Return Me.customPropertyNameField
            End Get
            Set
                Me.customPropertyNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The types below appear only in the signatures of operations that the sync does not call, so
    ''' they carry no members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteArtifact
    End Class
    
    ''' <summary>
    ''' Has no members, so an instance cannot express any condition. Passing one sends only an empty
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteFilter
    End Class
    
    ''' <summary>
    ''' Like the filter above, a sort has no members and carries no field or direction. An instance
    ''' serializes as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteSort
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteProject
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteProjectRole
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestCase
    End Class
    
    ''' <summary>
    ''' TestSet_RetrieveForOwner returns an array of this type. Because the class has no members,
    ''' each returned element becomes an empty object, so a response with three test sets yields an
    ''' array of length 3 with only its length carrying information.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestSet
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestRun
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestStep
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteRequirement
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTask
    End Class
    
    ''' <summary>
    ''' Any document data in a response element of this type is dropped on reading. The serializer
    ''' maps child elements only to declared properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteDocument
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteIncidentType
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteIncidentStatus
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteIncidentSeverity
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteIncidentPriority
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestSetTestCaseMapping
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteReleaseTestCaseMapping
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteProjectCustomProperty
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteCustomList
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteCustomListValue
    End Class
    
    ''' <summary>
    ''' No members, so an instance read back exposes no version details. Only whether it is Nothing
    ''' or not can be tested.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteVersion
    End Class
    
    ''' <summary>
    ''' Giving this class members later requires property names and types that match the server's
    ''' element names in the namespace above. Otherwise the serializer keeps skipping the data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteSetting
    End Class
    
    ''' <summary>
    ''' The XmlType namespace must equal the service namespace used in the method attributes.
    ''' Otherwise the serializer will not match this class to response elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestStepParameter
        
        ''' <summary>
        ''' Both fields start as Nothing. An unset name or value is left out of the request.
        ''' </summary>
        Private nameField As String
        
        Private valueField As String
        
        ''' <summary>
        ''' Name and Value are independent. Nothing here requires a parameter that has a value to
        ''' also have a name.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The value is plain text with no type information. Any conversion to numbers or dates
        ''' happens wherever it is read.
        ''' </summary>
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one test case parameter: an optional id of its own, the test case id, a name and a
    ''' default value. Unlike RemoteTestStepParameter, it carries ids.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteTestCaseParameter
        
        ''' <summary>
        ''' The id is nullable so that a parameter without an id can still be represented.
        ''' </summary>
        Private testCaseParameterIdField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This Integer is not nullable, so an unset test case id is sent as 0.
        ''' </summary>
        Private testCaseIdField As Integer
        
        ''' <summary>
        ''' Name goes out only when set. Nothing here keeps names unique within one test case.
        ''' </summary>
        Private nameField As String
        
        Private defaultValueField As String
        
        ''' <summary>
        ''' With IsNullable set, a Nothing id is written as an element marked xsi:nil="true" instead
        ''' of being left out. The server therefore always sees the element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property TestCaseParameterId() As System.Nullable(Of Integer)
            Get
                Return Me.testCaseParameterIdField
            End Get
            Set
                Me.testCaseParameterIdField = value
            End Set
        End Property
        
        Public Property TestCaseId() As Integer
            Get
                ' Reading TestCaseId cannot tell an unset value from a real 0, because the field
                ' has no empty state.
                Return Me.testCaseIdField
            End Get
            Set
                Me.testCaseIdField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DefaultValue may be Nothing. In that case the element is omitted from the XML.
        ''' </summary>
        Public Property DefaultValue() As String
            Get
                Return Me.defaultValueField
            End Get
            Set
                Me.defaultValueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Links one requirement id to one test case id. A set of links is a list of these objects, and
    ''' duplicate pairs are not detected here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.branonor.com/SpiraTest/Services/v2.2/")>  _
    Public Class RemoteRequirementTestCaseMapping
        
        ''' <summary>
        ''' Both ids are plain Integers and default to 0. A mapping built without setting them sends
        ''' 0 for each.
        ''' </summary>
        Private requirementIdField As Integer
        
        Private testCaseIdField As Integer
        
        Public Property RequirementId() As Integer
            Get
                Return Me.requirementIdField
            End Get
            Set
                Me.requirementIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TestCaseId has the same shape as in RemoteTestCaseParameter. Values can be copied
        ''' between the two types without conversion.
        ''' </summary>
        Public Property TestCaseId() As Integer
            Get
                Return Me.testCaseIdField
            End Get
            Set
                Me.testCaseIdField = value
            End Set
        End Property
    End Class
    
End Namespace
