Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MantisSoapConnect
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class ObjectRef
        
        ''' <summary>
        ''' Class and property names, together with the namespace in SoapType, are the SOAP type and
        ''' element names the serializer matches, so renaming any of them stops responses from
        ''' mapping onto these classes. ObjectRef pairs an integer id with a display name and is the
        ''' element type of every enum result below.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' name is the server's display text and can change without the id changing, so match on
        ''' id.
        ''' </summary>
        Private nameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                ' id maps to xsd:integer, which has no size limit, so it is carried as a String
                ' and callers parse it themselves. The same holds for every String property marked
                ' DataType integer in these classes.
                Return Me.idField
            End Get
            Set
                ' The setter stores whatever string it is given, with no parsing or range check,
                ' so an id read back is exactly the text that was stored or received. Because the
                ' class carries DebuggerStepThrough, stepping through code passes over these
                ' accessors, so watch idField directly when following a mapping in the debugger.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property name() As String
            Get
                ' The text comes back untouched, with no trimming or normalizing, so an empty name
                ' and a missing name (Nothing, the field's default when no element arrived) stay
                ' distinct, and display code has to handle both.
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class FilterData
        
        ''' <summary>
        ''' FilterData's id and project_id are integer strings. filter_string is opaque text passed
        ''' through unchanged.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' owner is a nested object, so it stays Nothing when the response omits it.
        ''' </summary>
        Private ownerField As AccountData
        
        ''' <summary>
        ''' project_id holds an integer as text. Matching it against ProjectData.id by plain string
        ''' equality works only when both sides are written the same way: "7" and "07" are the same
        ''' number but unequal strings.
        ''' </summary>
        Private project_idField As String
        
        ''' <summary>
        ''' Boolean defaults to False. A FilterData built in code and one read from a response
        ''' without is_public therefore both report False here.
        ''' </summary>
        Private is_publicField As Boolean
        
        ''' <summary>
        ''' The serializer writes is_public only when this flag is True, and sets it to True when
        ''' the element arrives in a response. Setting is_public alone therefore sends nothing.
        ''' After a read, a False that the server sent looks the same as a missing value unless this
        ''' flag is checked.
        ''' </summary>
        Private is_publicFieldSpecified As Boolean
        
        ''' <summary>
        ''' name is free text with no Specified flag. Being a reference, it stays Nothing when a
        ''' response carries no name element.
        ''' </summary>
        Private nameField As String
        
        Private filter_stringField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property owner() As AccountData
            Get
                ' The getter hands back the stored AccountData reference itself, not a copy or an
                ' empty placeholder, so owner.id can only be read after testing owner for Nothing.
                Return Me.ownerField
            End Get
            Set
                ' Assignment shares the AccountData instance. Later changes made through another
                ' variable that points at the same object also change what this filter holds.
                Me.ownerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property project_id() As String
            Get
                Return Me.project_idField
            End Get
            Set
                Me.project_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property is_public() As Boolean
            Get
                Return Me.is_publicField
            End Get
            Set
                Me.is_publicField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property is_publicSpecified() As Boolean
            Get
                ' SoapIgnore keeps the flag itself off the wire. It exists only to decide whether
                ' is_public is serialized.
                Return Me.is_publicFieldSpecified
            End Get
            Set
                ' Clearing this flag after a read makes a later write drop is_public, even though
                ' the value is still held in is_publicField. The two travel as a pair and each
                ' must be managed.
                Me.is_publicFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property filter_string() As String
            Get
                Return Me.filter_stringField
            End Get
            Set
                Me.filter_stringField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class CustomFieldDefinitionData
        
        ''' <summary>
        ''' A custom field definition identifies its field through an ObjectRef. type,
        ''' access_level_r, access_level_rw, length_min and length_max are integer strings.
        ''' possible_values, default_value and valid_regexp are plain text, taken as given.
        ''' </summary>
        Private fieldField As ObjectRef
        
        ''' <summary>
        ''' type holds an integer code as text. A Select Case on it must either parse it first or
        ''' compare against the exact string forms the server sends, since "1" and "01" differ as
        ''' strings.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' possible_values is a single String, not an array. This class does no splitting, so any
        ''' breaking into separate choices is left to the caller.
        ''' </summary>
        Private possible_valuesField As String
        
        ''' <summary>
        ''' default_value is a String whatever the field's type, so any conversion is left to the
        ''' caller.
        ''' </summary>
        Private default_valueField As String
        
        ''' <summary>
        ''' valid_regexp is kept as text and is never compiled or checked here. A malformed pattern
        ''' only surfaces when a caller builds a Regex from it, and the Regex constructor then
        ''' throws ArgumentException.
        ''' </summary>
        Private valid_regexpField As String
        
        ''' <summary>
        ''' access_level_r and access_level_rw are integers held as text. Comparing them as strings
        ''' misorders values of different lengths: "100" sorts before "25" even though 100 is
        ''' larger.
        ''' </summary>
        Private access_level_rField As String
        
        Private access_level_rwField As String
        
        ''' <summary>
        ''' length_min and length_max arrive as strings, so comparing them as text gives the wrong
        ''' order (for example "9" sorts after "10"). Parse them before any range check.
        ''' </summary>
        Private length_minField As String
        
        ''' <summary>
        ''' When a bound is absent its field stays Nothing. Integer.Parse(Nothing) throws, while
        ''' CInt(Nothing) returns 0, so a missing length_max read through CInt behaves like a
        ''' maximum of zero and fails any check against a nonempty value unless Nothing is tested
        ''' first.
        ''' </summary>
        Private length_maxField As String
        
        ''' <summary>
        ''' Each of the nine Booleans below is paired with a ...Specified flag that works like
        ''' FilterData.is_publicSpecified. Every flag must be set to True alongside its value, or
        ''' that setting is left out of the request.
        ''' </summary>
        Private advancedField As Boolean
        
        ''' <summary>
        ''' Every ...Specified flag starts False on a new instance. An object built in code and sent
        ''' without setting any flag therefore carries none of these nine Booleans. Only a
        ''' deserialized object that received an element has that element's flag set.
        ''' </summary>
        Private advancedFieldSpecified As Boolean
        
        Private display_reportField As Boolean
        
        Private display_reportFieldSpecified As Boolean
        
        Private display_updateField As Boolean
        
        Private display_updateFieldSpecified As Boolean
        
        Private display_resolvedField As Boolean
        
        Private display_resolvedFieldSpecified As Boolean
        
        Private display_closedField As Boolean
        
        Private display_closedFieldSpecified As Boolean
        
        Private require_reportField As Boolean
        
        Private require_reportFieldSpecified As Boolean
        
        Private require_updateField As Boolean
        
        Private require_updateFieldSpecified As Boolean
        
        Private require_resolvedField As Boolean
        
        Private require_resolvedFieldSpecified As Boolean
        
        Private require_closedField As Boolean
        
        Private require_closedFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property field() As ObjectRef
            Get
                ' field can be Nothing when a response lacks it. Read field.id only after a
                ' Nothing check, just as for the other ObjectRef members.
                Return Me.fieldField
            End Get
            Set
                Me.fieldField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property possible_values() As String
            Get
                Return Me.possible_valuesField
            End Get
            Set
                Me.possible_valuesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property default_value() As String
            Get
                Return Me.default_valueField
            End Get
            Set
                Me.default_valueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property valid_regexp() As String
            Get
                Return Me.valid_regexpField
            End Get
            Set
                Me.valid_regexpField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property access_level_r() As String
            Get
                Return Me.access_level_rField
            End Get
            Set
                Me.access_level_rField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property access_level_rw() As String
            Get
                Return Me.access_level_rwField
            End Get
            Set
                Me.access_level_rwField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property length_min() As String
            Get
                Return Me.length_minField
            End Get
            Set
                Me.length_minField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property length_max() As String
            Get
                Return Me.length_maxField
            End Get
            Set
                Me.length_maxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property advanced() As Boolean
            Get
                Return Me.advancedField
            End Get
            Set
                Me.advancedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property advancedSpecified() As Boolean
            Get
                Return Me.advancedFieldSpecified
            End Get
            Set
                Me.advancedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property display_report() As Boolean
            Get
                Return Me.display_reportField
            End Get
            Set
                ' Each setter only stores its value, so the order in which a value and its flag
                ' are assigned does not matter. Both must simply be set before the object is
                ' serialized.
                Me.display_reportField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property display_reportSpecified() As Boolean
            Get
                Return Me.display_reportFieldSpecified
            End Get
            Set
                Me.display_reportFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property display_update() As Boolean
            Get
                Return Me.display_updateField
            End Get
            Set
                Me.display_updateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property display_updateSpecified() As Boolean
            Get
                Return Me.display_updateFieldSpecified
            End Get
            Set
                Me.display_updateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property display_resolved() As Boolean
            Get
                Return Me.display_resolvedField
            End Get
            Set
                Me.display_resolvedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property display_resolvedSpecified() As Boolean
            Get
                Return Me.display_resolvedFieldSpecified
            End Get
            Set
                Me.display_resolvedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property display_closed() As Boolean
            Get
                Return Me.display_closedField
            End Get
            Set
                Me.display_closedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property display_closedSpecified() As Boolean
            Get
                Return Me.display_closedFieldSpecified
            End Get
            Set
                Me.display_closedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property require_report() As Boolean
            Get
                ' The display_ and require_ pairs are independent. Nothing in this class ties
                ' require_report to display_report, so a definition can hold require_report True
                ' with display_report False, and code that needs a rule between them must enforce
                ' it itself.
                Return Me.require_reportField
            End Get
            Set
                Me.require_reportField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property require_reportSpecified() As Boolean
            Get
                Return Me.require_reportFieldSpecified
            End Get
            Set
                Me.require_reportFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property require_update() As Boolean
            Get
                Return Me.require_updateField
            End Get
            Set
                Me.require_updateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property require_updateSpecified() As Boolean
            Get
                Return Me.require_updateFieldSpecified
            End Get
            Set
                Me.require_updateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property require_resolved() As Boolean
            Get
                Return Me.require_resolvedField
            End Get
            Set
                Me.require_resolvedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property require_resolvedSpecified() As Boolean
            Get
                Return Me.require_resolvedFieldSpecified
            End Get
            Set
                Me.require_resolvedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property require_closed() As Boolean
            Get
                Return Me.require_closedField
            End Get
            Set
                Me.require_closedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property require_closedSpecified() As Boolean
            Get
                Return Me.require_closedFieldSpecified
            End Get
            Set
                Me.require_closedFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class IssueHeaderData
        
        ''' <summary>
        ''' In an issue header, project, priority, severity, status, reporter, handler, resolution
        ''' and view_state are integer ids, not names. Only category and summary are free text.
        ''' attachments_count and notes_count are also integer strings rather than numbers.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' view_state here is an integer string, while ProjectData.view_state is an ObjectRef. The
        ''' two cannot be assigned to each other directly.
        ''' </summary>
        Private view_stateField As String
        
        ''' <summary>
        ''' last_updated is a non-nullable Date with no Specified flag. It is therefore always
        ''' written, and a response that omits it leaves Date.MinValue here.
        ''' </summary>
        Private last_updatedField As Date
        
        Private projectField As String
        
        Private categoryField As String
        
        Private priorityField As String
        
        Private severityField As String
        
        Private statusField As String
        
        Private reporterField As String
        
        Private summaryField As String
        
        Private handlerField As String
        
        Private resolutionField As String
        
        ''' <summary>
        ''' The counts are integer text. CInt on a Nothing count gives 0, so a missing
        ''' attachments_count reads as zero attachments, while Integer.Parse on the same value
        ''' throws ArgumentNullException.
        ''' </summary>
        Private attachments_countField As String
        
        Private notes_countField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property view_state() As String
            Get
                Return Me.view_stateField
            End Get
            Set
                Me.view_stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property last_updated() As Date
            Get
                Return Me.last_updatedField
            End Get
            Set
                ' With no Specified flag, assigning Date.MinValue does not suppress the element.
                ' That value is written like any other date.
                Me.last_updatedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property project() As String
            Get
                Return Me.projectField
            End Get
            Set
                Me.projectField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property category() As String
            Get
                ' category is the one classification here kept as text rather than an integer id,
                ' so it is matched by name. It has the same String shape as IssueData.category, so
                ' it copies across directly.
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property priority() As String
            Get
                Return Me.priorityField
            End Get
            Set
                Me.priorityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property severity() As String
            Get
                Return Me.severityField
            End Get
            Set
                Me.severityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property reporter() As String
            Get
                Return Me.reporterField
            End Get
            Set
                Me.reporterField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property summary() As String
            Get
                Return Me.summaryField
            End Get
            Set
                Me.summaryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property handler() As String
            Get
                ' handler is an integer string here but an AccountData in IssueData. Copying
                ' between the two means reading or writing handler.id, and on the IssueData side
                ' handler has to be tested for Nothing first.
                Return Me.handlerField
            End Get
            Set
                Me.handlerField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property resolution() As String
            Get
                Return Me.resolutionField
            End Get
            Set
                Me.resolutionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property attachments_count() As String
            Get
                Return Me.attachments_countField
            End Get
            Set
                Me.attachments_countField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property notes_count() As String
            Get
                Return Me.notes_countField
            End Get
            Set
                Me.notes_countField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class ProjectData
        
        ''' <summary>
        ''' In a project, status, view_state and access_min are ObjectRef pairs rather than bare
        ''' ids, so they may each be Nothing when the element is missing.
        ''' </summary>
        Private idField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' Read status.id for comparisons. name is the server's display text and may differ between
        ''' installations.
        ''' </summary>
        Private statusField As ObjectRef
        
        Private enabledField As Boolean
        
        ''' <summary>
        ''' enabled follows the same rule. Set enabledSpecified to True or the value is not sent. On
        ''' a read, enabled False with enabledSpecified False means the server sent no value.
        ''' </summary>
        Private enabledFieldSpecified As Boolean
        
        Private view_stateField As ObjectRef
        
        Private access_minField As ObjectRef
        
        ''' <summary>
        ''' file_path and description are plain text passed through as received. Nothing here checks
        ''' the path or normalizes separators.
        ''' </summary>
        Private file_pathField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' subprojects nests ProjectData to any depth. It stays Nothing when the response carries
        ''' no such element, so a recursive walk must test for Nothing at every level.
        ''' </summary>
        Private subprojectsField() As ProjectData
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As ObjectRef
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property enabledSpecified() As Boolean
            Get
                Return Me.enabledFieldSpecified
            End Get
            Set
                Me.enabledFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property view_state() As ObjectRef
            Get
                Return Me.view_stateField
            End Get
            Set
                Me.view_stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property access_min() As ObjectRef
            Get
                Return Me.access_minField
            End Get
            Set
                Me.access_minField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property file_path() As String
            Get
                Return Me.file_pathField
            End Get
            Set
                Me.file_pathField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property subprojects() As ProjectData()
            Get
                ' The array itself is returned, not a copy, so replacing an element through the
                ' returned array changes this project's subprojects directly.
                Return Me.subprojectsField
            End Get
            Set
                ' Nothing and an empty array differ. A walk must skip a Nothing array, while an
                ' empty one just yields no children. Example: a root with subprojects {A, B},
                ' where A.subprojects is Nothing, visits root, A and B, then stops at A without
                ' error only if that Nothing is tested.
                Me.subprojectsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class CustomFieldValueForIssueData
        
        ''' <summary>
        ''' A custom field value carries its value as a plain String regardless of the field's type.
        ''' field is an ObjectRef of the same shape as CustomFieldDefinitionData.field.
        ''' </summary>
        Private fieldField As ObjectRef
        
        Private valueField As String
        
        '''<remarks/>
        Public Property field() As ObjectRef
            Get
                ' The ObjectRef here is a separate instance from the one in the matching
                ' definition. To pair them, compare field.id values rather than object references.
                Return Me.fieldField
            End Get
            Set
                Me.fieldField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this setter, value is the implicit setter parameter, which hides the
                ' property of the same name. The line stores the incoming value; it does not read
                ' the property back.
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class RelationshipData
        
        ''' <summary>
        ''' In a relationship, type is an ObjectRef holding both an id and a name, while id and
        ''' target_id are bare integer strings.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' A type left Nothing is omitted when serialized, because it is a reference with no
        ''' Specified flag.
        ''' </summary>
        Private typeField As ObjectRef
        
        ''' <summary>
        ''' target_id is a String, so it must be parsed before numeric comparison with issue ids.
        ''' </summary>
        Private target_idField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property type() As ObjectRef
            Get
                ' Read type.id to branch on the kind of relationship, after a Nothing check.
                ' type.name is display text only.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property target_id() As String
            Get
                Return Me.target_idField
            End Get
            Set
                Me.target_idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class IssueData
        
        ''' <summary>
        ''' IssueData is the full form of an issue. Where IssueHeaderData holds project, priority,
        ''' severity, status and resolution as integer strings, each is an ObjectRef here, and
        ''' reporter and handler are AccountData objects rather than ids. Converting from a header
        ''' therefore goes through .id: a header status of "10" corresponds to status.id = "10"
        ''' here.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' view_state is an ObjectRef here, the same shape as ProjectData.view_state and
        ''' IssueNoteData.view_state, but not the integer string used in IssueHeaderData.
        ''' </summary>
        Private view_stateField As ObjectRef
        
        Private last_updatedField As Date
        
        ''' <summary>
        ''' Unlike IssueHeaderData.last_updated, this Date has a Specified flag, so it is written
        ''' only when last_updatedSpecified is True. After a read, a False flag means no timestamp
        ''' arrived, and the Date.MinValue in last_updatedField is a default, not a server value.
        ''' </summary>
        Private last_updatedFieldSpecified As Boolean
        
        ''' <summary>
        ''' To match an issue to a ProjectData, compare project.id with ProjectData.id after testing
        ''' project for Nothing. Both ids are integer text, so parse them if their formatting may
        ''' differ.
        ''' </summary>
        Private projectField As ObjectRef
        
        Private categoryField As String
        
        Private priorityField As ObjectRef
        
        Private severityField As ObjectRef
        
        Private statusField As ObjectRef
        
        ''' <summary>
        ''' reporter and handler are whole AccountData objects. Either can be Nothing after a read
        ''' when its element is absent, so reporter.id and handler.id need a guard.
        ''' </summary>
        Private reporterField As AccountData
        
        Private summaryField As String
        
        ''' <summary>
        ''' version and fixed_in_version are plain strings, not ObjectRefs or ids. Matching one
        ''' against a ProjectVersionData means comparing text, where ordinary String equality is
        ''' sensitive to case and spacing.
        ''' </summary>
        Private versionField As String
        
        ''' <summary>
        ''' reproducibility, projection, eta and resolution are ObjectRef pairs like priority. Each
        ''' is held separately and may be Nothing on its own.
        ''' </summary>
        Private reproducibilityField As ObjectRef
        
        Private date_submittedField As Date
        
        Private date_submittedFieldSpecified As Boolean
        
        Private handlerField As AccountData
        
        Private projectionField As ObjectRef
        
        Private etaField As ObjectRef
        
        Private resolutionField As ObjectRef
        
        Private fixed_in_versionField As String
        
        ''' <summary>
        ''' description, steps_to_reproduce and additional_information are free text returned
        ''' unchanged. Nothing here limits length or alters content.
        ''' </summary>
        Private descriptionField As String
        
        Private steps_to_reproduceField As String
        
        Private additional_informationField As String
        
        ''' <summary>
        ''' notes and custom_fields are arrays held by reference. Each is Nothing when the response
        ''' has no such element, so a loop over either must be guarded.
        ''' </summary>
        Private notesField As IssueNoteData()
        
        ''' <summary>
        ''' Each item pairs a field ObjectRef with a string value. To find its definition, match
        ''' field.id against CustomFieldDefinitionData.field.id.
        ''' </summary>
        Private custom_fieldsField As CustomFieldValueForIssueData()
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property view_state() As ObjectRef
            Get
                Return Me.view_stateField
            End Get
            Set
                Me.view_stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property last_updated() As Date
            Get
                Return Me.last_updatedField
            End Get
            Set
                ' Assigning last_updated does not touch last_updatedSpecified. Both must be set
                ' for a new time to be sent.
                Me.last_updatedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property last_updatedSpecified() As Boolean
            Get
                Return Me.last_updatedFieldSpecified
            End Get
            Set
                Me.last_updatedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property project() As ObjectRef
            Get
                Return Me.projectField
            End Get
            Set
                Me.projectField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property priority() As ObjectRef
            Get
                Return Me.priorityField
            End Get
            Set
                Me.priorityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property severity() As ObjectRef
            Get
                Return Me.severityField
            End Get
            Set
                Me.severityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As ObjectRef
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reporter() As AccountData
            Get
                Return Me.reporterField
            End Get
            Set
                Me.reporterField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property summary() As String
            Get
                Return Me.summaryField
            End Get
            Set
                Me.summaryField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reproducibility() As ObjectRef
            Get
                Return Me.reproducibilityField
            End Get
            Set
                Me.reproducibilityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property date_submitted() As Date
            Get
                Return Me.date_submittedField
            End Get
            Set
                ' As with last_updated, date_submitted is sent only once date_submittedSpecified
                ' is also set to True. Assigning the Date alone leaves it out.
                Me.date_submittedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property date_submittedSpecified() As Boolean
            Get
                Return Me.date_submittedFieldSpecified
            End Get
            Set
                Me.date_submittedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property handler() As AccountData
            Get
                Return Me.handlerField
            End Get
            Set
                Me.handlerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property projection() As ObjectRef
            Get
                Return Me.projectionField
            End Get
            Set
                Me.projectionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eta() As ObjectRef
            Get
                Return Me.etaField
            End Get
            Set
                Me.etaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property resolution() As ObjectRef
            Get
                Return Me.resolutionField
            End Get
            Set
                Me.resolutionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fixed_in_version() As String
            Get
                Return Me.fixed_in_versionField
            End Get
            Set
                Me.fixed_in_versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property steps_to_reproduce() As String
            Get
                Return Me.steps_to_reproduceField
            End Get
            Set
                Me.steps_to_reproduceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property additional_information() As String
            Get
                Return Me.additional_informationField
            End Get
            Set
                Me.additional_informationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property notes() As IssueNoteData()
            Get
                ' The stored array is returned as is. Arrays cannot grow in place, and ReDim
                ' Preserve on the returned variable builds a new array that this object never
                ' sees, so adding a note means assigning a larger array back through the setter.
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property custom_fields() As CustomFieldValueForIssueData()
            Get
                ' Items stay in the order the serializer read them. Nothing here sorts or indexes
                ' them by field id, so finding one field's value takes a linear scan with a
                ' Nothing check on each item's field.
                Return Me.custom_fieldsField
            End Get
            Set
                Me.custom_fieldsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class IssueNoteData
        
        ''' <summary>
        ''' A note carries its own integer-string id, an AccountData reporter, text, an ObjectRef
        ''' view_state and two Dates, each with a Specified flag. Its view_state is a separate
        ''' object from the issue's, so the two can differ.
        ''' </summary>
        Private idField As String
        
        Private reporterField As AccountData
        
        ''' <summary>
        ''' text is the note body as received and may be Nothing when the element is absent.
        ''' </summary>
        Private textField As String
        
        Private view_stateField As ObjectRef
        
        Private date_submittedField As Date
        
        Private date_submittedFieldSpecified As Boolean
        
        Private last_modifiedField As Date
        
        ''' <summary>
        ''' After a read, last_modifiedSpecified tells whether a modification time arrived at all.
        ''' An unsent one reads as Date.MinValue in last_modifiedField.
        ''' </summary>
        Private last_modifiedFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property reporter() As AccountData
            Get
                Return Me.reporterField
            End Get
            Set
                Me.reporterField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property view_state() As ObjectRef
            Get
                Return Me.view_stateField
            End Get
            Set
                Me.view_stateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property date_submitted() As Date
            Get
                Return Me.date_submittedField
            End Get
            Set
                Me.date_submittedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property date_submittedSpecified() As Boolean
            Get
                Return Me.date_submittedFieldSpecified
            End Get
            Set
                Me.date_submittedFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property last_modified() As Date
            Get
                Return Me.last_modifiedField
            End Get
            Set
                ' Comparing last_modified with date_submitted is only meaningful when both flags
                ' are True. Otherwise one side is Date.MinValue, and any real submission time then
                ' compares later than an unsent modification time.
                Me.last_modifiedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property last_modifiedSpecified() As Boolean
            Get
                Return Me.last_modifiedFieldSpecified
            End Get
            Set
                Me.last_modifiedFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class AccountData
        
        ''' <summary>
        ''' An account is identified by id, an integer string. name, real_name and email are text,
        ''' and each may be Nothing independently, so display code has to handle any of them
        ''' missing.
        ''' </summary>
        Private idField As String
        
        Private nameField As String
        
        Private real_nameField As String
        
        ''' <summary>
        ''' email is held as text with no format check in this class.
        ''' </summary>
        Private emailField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property real_name() As String
            Get
                Return Me.real_nameField
            End Get
            Set
                Me.real_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class ProjectVersionData
        
        Private idField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' Parse project_id before comparing it with ProjectData.id when formatting may differ.
        ''' Integer.Parse("0012") and Integer.Parse("12") both give 12, though the strings are
        ''' unequal.
        ''' </summary>
        Private project_idField As String
        
        ''' <summary>
        ''' Ordering versions by date_order is chronological only when every version has
        ''' date_orderSpecified True. A version without it holds Date.MinValue and sorts first in
        ''' ascending order.
        ''' </summary>
        Private date_orderField As Date
        
        Private date_orderFieldSpecified As Boolean
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Example: to send a released version, set released = True and releasedSpecified = True.
        ''' With only released set, the request carries no released element at all.
        ''' </summary>
        Private releasedField As Boolean
        
        Private releasedFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public Property project_id() As String
            Get
                Return Me.project_idField
            End Get
            Set
                Me.project_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property date_order() As Date
            Get
                Return Me.date_orderField
            End Get
            Set
                Me.date_orderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property date_orderSpecified() As Boolean
            Get
                Return Me.date_orderFieldSpecified
            End Get
            Set
                Me.date_orderFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property released() As Boolean
            Get
                Return Me.releasedField
            End Get
            Set
                Me.releasedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property releasedSpecified() As Boolean
            Get
                Return Me.releasedFieldSpecified
            End Get
            Set
                Me.releasedFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Attachments appear only in the signatures of operations that the sync does not call, so
    ''' these two carry no members.
    ''' </summary>
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class AttachmentData
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class ProjectAttachmentData
    End Class
    
End Namespace
