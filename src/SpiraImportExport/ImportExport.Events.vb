' Declares the completion events exposed by the ImportExport SOAP client, grouped by the area
' named at the start of each event name: system, project, document, user, incident, release,
' requirement, test case, test step and test run. Each event has its own delegate type, so a
' subscriber's handler must match the signature of that one call. A Visual Basic event can be
' raised only inside its declaring class, so the code that signals these completions must sit in a
' part of ImportExport. Option Strict Off lets this file use late binding and implicit narrowing
' conversions.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport
    
    Partial Public Class ImportExport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Subscribers attach with AddHandler, or with a WithEvents field plus Handles. Raising an
        ''' event that has no handlers attached does nothing, so a caller that never subscribes
        ''' simply gets no notification.
        ''' </summary>
        Public Event System_GetProductVersionCompleted As System_GetProductVersionCompletedEventHandler
        
        Public Event System_GetSettingsCompleted As System_GetSettingsCompletedEventHandler
        
        ''' <summary>
        ''' Project events cover creation, deletion, lookup, and custom list and custom property
        ''' work. Each is a separate event, so a handler for Project_RetrieveCompleted is not called
        ''' when Project_RetrieveByIdCompleted is raised.
        ''' </summary>
        Public Event Project_CreateCompleted As Project_CreateCompletedEventHandler
        
        Public Event Project_DeleteCompleted As Project_DeleteCompletedEventHandler
        
        Public Event Project_RetrieveCompleted As Project_RetrieveCompletedEventHandler
        
        ''' <summary>
        ''' This sits among the project events but its prefix is ProjectRole, so a search by the
        ''' Project_ prefix will not find it.
        ''' </summary>
        Public Event ProjectRole_RetrieveCompleted As ProjectRole_RetrieveCompletedEventHandler
        
        Public Event Project_RetrieveByIdCompleted As Project_RetrieveByIdCompletedEventHandler
        
        Public Event Project_AddCustomListCompleted As Project_AddCustomListCompletedEventHandler
        
        Public Event Project_AddCustomListValueCompleted As Project_AddCustomListValueCompletedEventHandler
        
        Public Event Project_RetrieveCustomPropertiesCompleted As Project_RetrieveCustomPropertiesCompletedEventHandler
        
        Public Event Project_SaveCustomPropertiesCompleted As Project_SaveCustomPropertiesCompletedEventHandler
        
        ''' <summary>
        ''' Files and URLs added as documents report completion through separate events, one for
        ''' each kind of attachment.
        ''' </summary>
        Public Event Document_AddFileCompleted As Document_AddFileCompletedEventHandler
        
        Public Event Document_AddUrlCompleted As Document_AddUrlCompletedEventHandler
        
        Public Event User_CreateCompleted As User_CreateCompletedEventHandler
        
        Public Event User_RetrieveByIdCompleted As User_RetrieveByIdCompletedEventHandler
        
        Public Event User_RetrieveByUserNameCompleted As User_RetrieveByUserNameCompletedEventHandler
        
        ''' <summary>
        ''' Incident events split into record operations (retrieve, create, update) and lookup-list
        ''' operations for resolutions, severities, types, statuses and priorities. A handler added
        ''' for an Add event does not see the matching Retrieve event.
        ''' </summary>
        Public Event Incident_RetrieveCompleted As Incident_RetrieveCompletedEventHandler
        
        Public Event Incident_RetrieveNewCompleted As Incident_RetrieveNewCompletedEventHandler
        
        Public Event Incident_RetrieveForOwnerCompleted As Incident_RetrieveForOwnerCompletedEventHandler
        
        Public Event Incident_RetrieveResolutionsCompleted As Incident_RetrieveResolutionsCompletedEventHandler
        
        Public Event Incident_AddResolutionsCompleted As Incident_AddResolutionsCompletedEventHandler
        
        Public Event Incident_RetrieveByIdCompleted As Incident_RetrieveByIdCompletedEventHandler
        
        Public Event Incident_UpdateCompleted As Incident_UpdateCompletedEventHandler
        
        Public Event Incident_CreateCompleted As Incident_CreateCompletedEventHandler
        
        Public Event Incident_AddSeverityCompleted As Incident_AddSeverityCompletedEventHandler
        
        Public Event Incident_AddTypeCompleted As Incident_AddTypeCompletedEventHandler
        
        Public Event Incident_AddStatusCompleted As Incident_AddStatusCompletedEventHandler
        
        Public Event Incident_AddPriorityCompleted As Incident_AddPriorityCompletedEventHandler
        
        Public Event Incident_RetrievePrioritiesCompleted As Incident_RetrievePrioritiesCompletedEventHandler
        
        Public Event Incident_RetrieveSeveritiesCompleted As Incident_RetrieveSeveritiesCompletedEventHandler
        
        Public Event Incident_RetrieveTypesCompleted As Incident_RetrieveTypesCompletedEventHandler
        
        Public Event Incident_RetrieveStatusesCompleted As Incident_RetrieveStatusesCompletedEventHandler
        
        Public Event Release_RetrieveCompleted As Release_RetrieveCompletedEventHandler
        
        ''' <summary>
        ''' This is a second retrieval event, separate from Release_RetrieveCompleted, so handlers
        ''' for the two must be attached independently.
        ''' </summary>
        Public Event Release_Retrieve2Completed As Release_Retrieve2CompletedEventHandler
        
        Public Event Release_RetrieveByIdCompleted As Release_RetrieveByIdCompletedEventHandler
        
        Public Event Release_UpdateCompleted As Release_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Adding and removing a test mapping are distinct events, so a handler that tracks mapping
        ''' changes needs both.
        ''' </summary>
        Public Event Release_AddTestMappingCompleted As Release_AddTestMappingCompletedEventHandler
        
        Public Event Release_RemoveTestMappingCompleted As Release_RemoveTestMappingCompletedEventHandler
        
        Public Event Release_CreateCompleted As Release_CreateCompletedEventHandler
        
        ''' <summary>
        ''' There are two create events, numbered 1 and 2, each with its own handler type, and
        ''' attaching to one does not cover the other.
        ''' </summary>
        Public Event Requirement_Create1Completed As Requirement_Create1CompletedEventHandler
        
        Public Event Requirement_Create2Completed As Requirement_Create2CompletedEventHandler
        
        Public Event Requirement_AddTestCoverageCompleted As Requirement_AddTestCoverageCompletedEventHandler
        
        Public Event Requirement_RemoveTestCoverageCompleted As Requirement_RemoveTestCoverageCompletedEventHandler
        
        Public Event Requirement_RetrieveForOwnerCompleted As Requirement_RetrieveForOwnerCompletedEventHandler
        
        Public Event Requirement_RetrieveByIdCompleted As Requirement_RetrieveByIdCompletedEventHandler
        
        Public Event Requirement_RetrieveCompleted As Requirement_RetrieveCompletedEventHandler
        
        Public Event Requirement_UpdateCompleted As Requirement_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Folder creation has its own event, apart from TestCase_CreateCompleted.
        ''' </summary>
        Public Event TestCase_CreateFolderCompleted As TestCase_CreateFolderCompletedEventHandler
        
        Public Event TestCase_CreateCompleted As TestCase_CreateCompletedEventHandler
        
        Public Event TestCase_RetrieveCompleted As TestCase_RetrieveCompletedEventHandler
        
        Public Event TestCase_RetrieveByReleaseIdCompleted As TestCase_RetrieveByReleaseIdCompletedEventHandler
        
        Public Event TestCase_RetrieveForOwnerCompleted As TestCase_RetrieveForOwnerCompletedEventHandler
        
        Public Event TestCase_RetrieveByIdCompleted As TestCase_RetrieveByIdCompletedEventHandler
        
        Public Event TestCase_RetrieveByTestSetIdCompleted As TestCase_RetrieveByTestSetIdCompletedEventHandler
        
        Public Event TestCase_UpdateCompleted As TestCase_UpdateCompletedEventHandler
        
        ''' <summary>
        ''' Creating a parameter token and adding a parameter complete through separate events.
        ''' </summary>
        Public Event TestCase_CreateParameterTokenCompleted As TestCase_CreateParameterTokenCompletedEventHandler
        
        Public Event TestCase_AddParameterCompleted As TestCase_AddParameterCompletedEventHandler
        
        Public Event TestStep_CreateCompleted As TestStep_CreateCompletedEventHandler
        
        Public Event TestStep_CreateLinkCompleted As TestStep_CreateLinkCompletedEventHandler
        
        Public Event TestStep_RetrieveByTestCaseIdCompleted As TestStep_RetrieveByTestCaseIdCompletedEventHandler
        
        ''' <summary>
        ''' This is the only test run event here, for runs built from test cases. It follows the
        ''' same one-event, one-delegate pattern as every other declaration in this class part.
        ''' </summary>
        Public Event TestRun_CreateFromTestCasesCompleted As TestRun_CreateFromTestCasesCompletedEventHandler
        
    End Class
    
End Namespace
