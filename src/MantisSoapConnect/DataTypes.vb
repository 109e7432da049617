Namespace MantisSoapConnect
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18034"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://futureware.biz/mantisconnect")>  _
    Partial Public Class IssueData
        
        Private idField As String
        
        Private view_stateField As ObjectRef
        
        Private last_updatedField As Date
        
        Private last_updatedFieldSpecified As Boolean
        
        Private projectField As ObjectRef
        
        Private categoryField As String
        
        Private priorityField As ObjectRef
        
        Private severityField As ObjectRef
        
        Private statusField As ObjectRef
        
        Private reporterField As AccountData
        
        Private summaryField As String
        
        Private versionField As String
        
        Private reproducibilityField As ObjectRef
        
        Private date_submittedField As Date
        
        Private date_submittedFieldSpecified As Boolean
        
        Private handlerField As AccountData
        
        Private projectionField As ObjectRef
        
        Private etaField As ObjectRef
        
        Private resolutionField As ObjectRef
        
        Private fixed_in_versionField As String
        
        Private descriptionField As String
        
        Private steps_to_reproduceField As String
        
        Private additional_informationField As String
        
        Private notesField As IssueNoteData()
        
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
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property custom_fields() As CustomFieldValueForIssueData()
            Get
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
        
        Private idField As String
        
        Private reporterField As AccountData
        
        Private textField As String
        
        Private view_stateField As ObjectRef
        
        Private date_submittedField As Date
        
        Private date_submittedFieldSpecified As Boolean
        
        Private last_modifiedField As Date
        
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
        
        Private idField As String
        
        Private nameField As String
        
        Private real_nameField As String
        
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
        
        Private project_idField As String
        
        Private date_orderField As Date
        
        Private date_orderFieldSpecified As Boolean
        
        Private descriptionField As String
        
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
