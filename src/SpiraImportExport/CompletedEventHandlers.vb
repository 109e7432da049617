Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SpiraImportExport
    
    ''' <summary>
    ''' Connection_Authenticate2 and Connection_Authenticate below are separate operations, each
    ''' with its own args class. A handler written for one cannot be attached to the other's event,
    ''' so switching which call is used also means switching the handler signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Connection_Authenticate2CompletedEventHandler(ByVal sender As Object, ByVal e As Connection_Authenticate2CompletedEventArgs)
    
    ''' <summary>
    ''' A handler may bind here with e declared As Object, which relaxed delegate conversion
    ''' accepts, but it must then cast e to Connection_AuthenticateCompletedEventArgs before reading
    ''' anything from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Connection_AuthenticateCompletedEventHandler(ByVal sender As Object, ByVal e As Connection_AuthenticateCompletedEventArgs)
    
    ''' <summary>
    ''' A handler shared by several operations can take e As Object and test TypeOf e Is
    ''' Connection_ConnectToProjectCompletedEventArgs to tell this completion apart from the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Connection_ConnectToProjectCompletedEventHandler(ByVal sender As Object, ByVal e As Connection_ConnectToProjectCompletedEventArgs)
    
    ''' <summary>
    ''' Connection_Disconnect uses the plain AsyncCompletedEventArgs because the operation returns
    ''' nothing. The only sign of success is e.Error being Nothing and e.Cancelled being False.
    ''' There is no Result to inspect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Connection_DisconnectCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' sender is typed Object, so a handler that needs the raising object must cast it, with
    ''' DirectCast, which throws on a mismatch, or TryCast, which yields Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CustomProperty_RetrieveProjectPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As CustomProperty_RetrieveProjectPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' The data-mapping add and remove calls below also return nothing. A failure does not come
    ''' back as an exception from the call that starts the request; it arrives only in e.Error. A
    ''' handler that ignores e.Error lets a failed mapping change go unnoticed by the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_AddArtifactMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' This delegate and DataMapping_AddArtifactMappingsCompletedEventHandler share a signature, so
    ''' one method can be attached to both, yet the two delegate types still cannot be assigned to
    ''' each other directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_AddUserMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' e.RaiseExceptionIfNecessary() covers both failure modes in one call: with Error set it
    ''' throws a TargetInvocationException wrapping that fault, and with only Cancelled True it
    ''' throws InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RemoveArtifactMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers combined on this delegate run one after another in the order they were added; if
    ''' one throws, the handlers added after it do not run for that completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RetrieveArtifactMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As DataMapping_RetrieveArtifactMappingsCompletedEventArgs)
    
    ''' <summary>
    ''' Attaching an instance method keeps that object reachable from the event source until
    ''' RemoveHandler detaches it, so a short-lived subscriber should unsubscribe once it has its
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RetrieveCustomPropertyMappingCompletedEventHandler(ByVal sender As Object, ByVal e As DataMapping_RetrieveCustomPropertyMappingCompletedEventArgs)
    
    ''' <summary>
    ''' RemoveHandler matches on both the method and the target instance; AddressOf the same method
    ''' on a different object leaves the original subscription attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RetrieveCustomPropertyValueMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As DataMapping_RetrieveCustomPropertyValueMappingsCompletedEventArgs)
    
    ''' <summary>
    ''' A lambda attached here can only be removed later if its delegate was kept in a variable;
    ''' writing the same lambda again in RemoveHandler creates a new, unequal delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RetrieveFieldValueMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As DataMapping_RetrieveFieldValueMappingsCompletedEventArgs)
    
    ''' <summary>
    ''' Relaxed conversion also lets a handler with no parameters bind here, but such a handler
    ''' cannot see e and so cannot tell a faulted completion from a good one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RetrieveProjectMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As DataMapping_RetrieveProjectMappingsCompletedEventArgs)
    
    ''' <summary>
    ''' Adding the same handler twice makes it run twice per completion; a single RemoveHandler then
    ''' removes only one of the two entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DataMapping_RetrieveUserMappingsCompletedEventHandler(ByVal sender As Object, ByVal e As DataMapping_RetrieveUserMappingsCompletedEventArgs)
    
    ''' <summary>
    ''' Invoking this delegate runs each handler synchronously on the invoking thread, so a handler
    ''' that blocks holds up whatever raised the completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Document_AddFileCompletedEventHandler(ByVal sender As Object, ByVal e As Document_AddFileCompletedEventArgs)
    
    ''' <summary>
    ''' All handlers combined on one delegate receive the same e instance, so a handler that changes
    ''' state inside e affects what the handlers added after it observe.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Document_AddUrlCompletedEventHandler(ByVal sender As Object, ByVal e As Document_AddUrlCompletedEventArgs)
    
    ''' <summary>
    ''' A Function with a matching parameter list can also be attached here; relaxed delegate
    ''' conversion discards its return value because the delegate is a Sub.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_AddPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_AddPriorityCompletedEventArgs)
    
    ''' <summary>
    ''' To keep one failing handler from stopping the rest, a raiser can walk GetInvocationList and
    ''' invoke each entry inside its own Try block.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_AddResolutionsCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_AddResolutionsCompletedEventArgs)
    
    ''' <summary>
    ''' Calling Invoke on a variable of this type that holds Nothing throws NullReferenceException;
    ''' RaiseEvent instead does nothing when no handler is attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_AddSeverityCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_AddSeverityCompletedEventArgs)
    
    ''' <summary>
    ''' Because e is passed ByVal, assigning a new object to e inside a handler changes only the
    ''' handler's local reference, not what later handlers receive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_AddStatusCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_AddStatusCompletedEventArgs)
    
    ''' <summary>
    ''' The five incident add delegates each use a different args class, so one shared handler for
    ''' them is written with e As Object and dispatches on TypeOf.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_AddTypeCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_AddTypeCompletedEventArgs)
    
    ''' <summary>
    ''' Incident_Create reports through its own args class. A handler that stores the outcome should
    ''' first check e.Error, so that a faulted call is not recorded as a created incident.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' Incident_RetrieveByIdCompletedEventArgs and Incident_RetrieveCompletedEventArgs are separate
    ''' types, so either two handlers are written or one takes e As Object and checks the type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' Comparing sender with Is against a known client reference lets one handler ignore
    ''' completions raised by a different instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' Storing the subscribed delegate in a field makes the later RemoveHandler remove exactly the
    ''' entry that was added.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveForOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveForOwnerCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate itself does no thread marshalling; its handlers run on whatever thread or
    ''' context the raiser invokes it from.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveNewCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveNewCompletedEventArgs)
    
    ''' <summary>
    ''' A method bound here needs two parameters that accept Object and
    ''' Incident_RetrievePrioritiesCompletedEventArgs, or no parameters at all.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrievePrioritiesCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrievePrioritiesCompletedEventArgs)
    
    ''' <summary>
    ''' A Shared method can be attached here as well; it has no target instance, so subscribing it
    ''' keeps no object alive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveResolutionsCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveResolutionsCompletedEventArgs)
    
    ''' <summary>
    ''' An exception left unhandled in a handler of this delegate propagates out of the invocation
    ''' to whatever raised the event, unless the raiser catches it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveSeveritiesCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveSeveritiesCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate checks sender only as Object, so a DirectCast to the wrong type fails at run
    ''' time with InvalidCastException rather than at compile time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveStatusesCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveStatusesCompletedEventArgs)
    
    ''' <summary>
    ''' A typed handler here compiles only when its e parameter accepts
    ''' Incident_RetrieveTypesCompletedEventArgs; widening e to Object is the way to reuse it
    ''' elsewhere.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_RetrieveTypesCompletedEventHandler(ByVal sender As Object, ByVal e As Incident_RetrieveTypesCompletedEventArgs)
    
    ''' <summary>
    ''' Incident_Update returns nothing, so this handler cannot confirm what the server stored.
    ''' Reading the incident back is the only way to see the saved values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Incident_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' With AddHandler and an inline Sub(s, args), the lambda's parameter types are inferred from
    ''' this delegate, so args is typed as ProjectRole_RetrieveCompletedEventArgs without a
    ''' declaration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ProjectRole_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As ProjectRole_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' Project_AddCustomList and Project_AddCustomListValue below take different args classes; a
    ''' handler meant for both needs e As Object or two separate methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_AddCustomListCompletedEventHandler(ByVal sender As Object, ByVal e As Project_AddCustomListCompletedEventArgs)
    
    ''' <summary>
    ''' A handler declared for Project_AddCustomListCompletedEventArgs fails to bind here at compile
    ''' time unless one of the two args classes derives from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_AddCustomListValueCompletedEventHandler(ByVal sender As Object, ByVal e As Project_AddCustomListValueCompletedEventArgs)
    
    ''' <summary>
    ''' Project_Create has its own args class, so its outcome is read in the handler after the
    ''' e.Error and e.Cancelled checks. A cancelled or faulted create still raises this event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As Project_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' Project_Delete returns nothing. A cancelled call shows up as e.Cancelled being True with
    ''' e.Error still Nothing, so checking only e.Error would count a cancelled delete as a success.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Project_RetrieveById, Project_Retrieve and Project_RetrieveCustomProperties each take a
    ''' separate args class, so a typed handler is written per delegate unless it takes e As Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As Project_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' One method handling this and the by-id delegate can declare e As Object and TryCast to each
    ''' args class; the cast to the non-matching one returns Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As Project_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' A Handles clause binds a method to an event of this delegate type when the class compiles,
    ''' so a signature mismatch is reported there rather than at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_RetrieveCustomPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As Project_RetrieveCustomPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' Project_SaveCustomProperties returns nothing. Any fault from the save is only available
    ''' through e.Error inside this handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Project_SaveCustomPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Release_AddTestMapping and Release_RemoveTestMapping both report through the plain
    ''' AsyncCompletedEventArgs. Their handlers can share one method body, but each one must be
    ''' subscribed to its own event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_AddTestMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Release_Create reports through its own args class. As with the other create calls, check the
    ''' fault and the cancellation before using anything on the args.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As Release_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' When one method handles both the add and remove test-mapping events, e.UserState, the object
    ''' these args were constructed with, is the only AsyncCompletedEventArgs member that can
    ''' distinguish them; compare it with Is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_RemoveTestMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Release_Retrieve2 and Release_Retrieve are distinct operations with separate args classes. A
    ''' handler for one does not compile against the other's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_Retrieve2CompletedEventHandler(ByVal sender As Object, ByVal e As Release_Retrieve2CompletedEventArgs)
    
    ''' <summary>
    ''' Declaring e As Object instead of Release_RetrieveByIdCompletedEventArgs trades compile-time
    ''' checking for the ability to share the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As Release_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate instances of this type are immutable; AddHandler builds a new combined delegate, so
    ''' a copy taken before a later AddHandler does not include the new handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As Release_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' Release_Update returns nothing. Success is known only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Release_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Requirement_AddTestCoverage and Requirement_RemoveTestCoverage return nothing. Their outcome
    ''' is known only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_AddTestCoverageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Requirement_Create1 and Requirement_Create2 are separate operations, each with its own args
    ''' class. Their handlers are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_Create1CompletedEventHandler(ByVal sender As Object, ByVal e As Requirement_Create1CompletedEventArgs)
    
    ''' <summary>
    ''' Removing a handler from a combined delegate takes out its last occurrence, so if it was
    ''' added twice, the later subscription goes first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_Create2CompletedEventHandler(ByVal sender As Object, ByVal e As Requirement_Create2CompletedEventArgs)
    
    ''' <summary>
    ''' With e.Error set and e.Cancelled also True, RaiseExceptionIfNecessary throws
    ''' TargetInvocationException because the fault is checked first; only Error Nothing with
    ''' Cancelled True yields InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_RemoveTestCoverageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Requirement_RetrieveById and Requirement_Retrieve below use separate args classes; a single
    ''' handler for both must be untyped or dispatch on the runtime type of e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As Requirement_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' A typed handler here gets its members on e checked at compile time against
    ''' Requirement_RetrieveCompletedEventArgs; only sender needs a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As Requirement_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' GetInvocationList on a combined delegate of this type returns one entry per subscription,
    ''' duplicates included, in the order they were added.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_RetrieveForOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As Requirement_RetrieveForOwnerCompletedEventArgs)
    
    ''' <summary>
    ''' Requirement_Update returns nothing. Success is known only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Requirement_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' sender is Object in every delegate in this file; a handler should not assume it is
    ''' non-Nothing unless the raising code ensures that.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub System_GetProductNameCompletedEventHandler(ByVal sender As Object, ByVal e As System_GetProductNameCompletedEventArgs)
    
    ''' <summary>
    ''' An Async Sub can be attached here; the invocation returns at its first yielding Await, so
    ''' the raiser can neither wait for the rest nor catch its later exceptions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub System_GetProductVersionCompletedEventHandler(ByVal sender As Object, ByVal e As System_GetProductVersionCompletedEventArgs)
    
    ''' <summary>
    ''' A lambda attached here that captures a local variable reads that variable's value when the
    ''' handler runs, not its value when AddHandler executed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub System_GetServerDateTimeCompletedEventHandler(ByVal sender As Object, ByVal e As System_GetServerDateTimeCompletedEventArgs)
    
    ''' <summary>
    ''' Nothing in this delegate restricts which thread raises it, so shared state a handler touches
    ''' is protected only by whatever locking the handler itself does.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub System_GetSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As System_GetSettingsCompletedEventArgs)
    
    ''' <summary>
    ''' Because the delegate is Public at namespace level, code in any assembly referencing this one
    ''' can declare handlers and fields of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub System_GetWebServerUrlCompletedEventHandler(ByVal sender As Object, ByVal e As System_GetWebServerUrlCompletedEventArgs)
    
    ''' <summary>
    ''' Task_CreateCompletedEventArgs is specific to this delegate, so a handler typed for the plain
    ''' AsyncCompletedEventArgs of the update delegates binds here only if this class derives from
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Task_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As Task_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' Task_RetrieveById, Task_Retrieve, Task_RetrieveForOwner and Task_RetrieveNew each have a
    ''' separate args class, so one handler for them takes e As Object and tests each type in turn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Task_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As Task_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' In a TypeOf chain over several args classes the first matching branch wins, so a base class
    ''' tested before a derived one would capture both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Task_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As Task_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' AddHandler with this type needs a method whose parameters accept Object and
    ''' Task_RetrieveForOwnerCompletedEventArgs; a mismatch is a compile error, not a run-time
    ''' failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Task_RetrieveForOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As Task_RetrieveForOwnerCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers run inside the raiser's call, so any exception they leave unhandled surfaces in the
    ''' code that raised the completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Task_RetrieveNewCompletedEventHandler(ByVal sender As Object, ByVal e As Task_RetrieveNewCompletedEventArgs)
    
    ''' <summary>
    ''' Task_Update returns nothing. Success is known only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Task_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' TestCase_AddParameter and TestCase_CreateParameterToken use separate args classes, so a
    ''' handler written for one must be retyped before it binds to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_AddParameterCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_AddParameterCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that forwards e to a helper taking AsyncCompletedEventArgs compiles only if
    ''' TestCase_CreateCompletedEventArgs derives from that type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' TestCase_CreateFolder and TestSet_CreateFolder are different delegates with different args
    ''' classes even though their names differ only in the prefix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_CreateFolderCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_CreateFolderCompletedEventArgs)
    
    ''' <summary>
    ''' Since combined delegates are immutable, a raiser that copies the delegate into a local
    ''' before invoking runs exactly the handlers present at the copy, even if subscriptions change
    ''' meanwhile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_CreateParameterTokenCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_CreateParameterTokenCompletedEventArgs)
    
    ''' <summary>
    ''' A method typed for TestCase_RetrieveByIdCompletedEventArgs cannot be reused for the
    ''' by-release-id delegate without widening e, unless one args class derives from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' The five test case retrieve delegates, by id, by release id, by test set id, plain and for
    ''' owner, each name a distinct args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_RetrieveByReleaseIdCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_RetrieveByReleaseIdCompletedEventArgs)
    
    ''' <summary>
    ''' A delegate of this type can be called directly with Invoke, which lets a test hand a
    ''' prepared args object to a handler without a service call, if that args class can be
    ''' constructed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_RetrieveByTestSetIdCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_RetrieveByTestSetIdCompletedEventArgs)
    
    ''' <summary>
    ''' The inline form Sub(s, ev) binds here with ev inferred as
    ''' TestCase_RetrieveCompletedEventArgs; giving ev an incompatible explicit type makes
    ''' AddHandler fail to compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' A Handles clause can attach a handler here only through a WithEvents field whose type
    ''' declares an event of this delegate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_RetrieveForOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As TestCase_RetrieveForOwnerCompletedEventArgs)
    
    ''' <summary>
    ''' TestCase_Update returns nothing. Success is known only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestCase_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' TestRun_CreateFromTestCases and TestRun_CreateFromTestSet take separate args classes, so a
    ''' method handling both takes e As Object or is written twice.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_CreateFromTestCasesCompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_CreateFromTestCasesCompletedEventArgs)
    
    ''' <summary>
    ''' Nothing in the delegate itself ties a completion to the request that caused it; that link
    ''' has to come from the args or from sender.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_CreateFromTestSetCompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_CreateFromTestSetCompletedEventArgs)
    
    ''' <summary>
    ''' TestRun_RecordAutomated1 and TestRun_RecordAutomated2 are separate operations with separate
    ''' args classes. Changing which one is called means changing the handler type as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_RecordAutomated1CompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_RecordAutomated1CompletedEventArgs)
    
    ''' <summary>
    ''' Calls made with the same client instance raise their completions on that instance's events.
    ''' A handler that keeps state across calls should key that state on e.UserState rather than on
    ''' the order in which completions arrive, because concurrent calls can finish in any order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_RecordAutomated2CompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_RecordAutomated2CompletedEventArgs)
    
    ''' <summary>
    ''' TestRun_RetrieveById and TestRun_Retrieve below each have their own args class, so each
    ''' needs a handler of the matching type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' Two handlers attached here both run on each completion in attach order, and the later one
    ''' sees any change the earlier one made to e or to shared fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' TestRun_Save reports with its own args class rather than the plain AsyncCompletedEventArgs
    ''' of the update delegates, so a generic update handler needs e widened before it can be reused
    ''' here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestRun_SaveCompletedEventHandler(ByVal sender As Object, ByVal e As TestRun_SaveCompletedEventArgs)
    
    ''' <summary>
    ''' TestSet_AddTestMapping and TestSet_RemoveTestMapping return nothing. Their outcome is known
    ''' only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_AddTestMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Unlike the test set mapping and update delegates around it, this one cannot share a plain
    ''' AsyncCompletedEventArgs handler unless TestSet_CreateCompletedEventArgs derives from that
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As TestSet_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' TestSet_CreateFolder takes its own args class, distinct from
    ''' TestCase_CreateFolderCompletedEventArgs despite the similar names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_CreateFolderCompletedEventHandler(ByVal sender As Object, ByVal e As TestSet_CreateFolderCompletedEventArgs)
    
    ''' <summary>
    ''' One method with parameters (Object, AsyncCompletedEventArgs) binds to this delegate,
    ''' TestSet_AddTestMapping and TestSet_Update; telling them apart needs separate methods or a
    ''' distinct e.UserState per call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_RemoveTestMappingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Relaxed conversion accepts a handler declaring both sender and e As Object, so one logging
    ''' method can attach to every delegate in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As TestSet_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' TestSet_Retrieve, TestSet_RetrieveById and TestSet_RetrieveForOwner pass different args
    ''' classes; a typed handler binds only to the one it was written for unless the classes are
    ''' related by inheritance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_RetrieveCompletedEventHandler(ByVal sender As Object, ByVal e As TestSet_RetrieveCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that removes itself with RemoveHandler does not stop the current invocation, which
    ''' keeps calling the remaining handlers from the list fixed when it started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_RetrieveForOwnerCompletedEventHandler(ByVal sender As Object, ByVal e As TestSet_RetrieveForOwnerCompletedEventArgs)
    
    ''' <summary>
    ''' TestSet_Update returns nothing. Success is known only from e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestSet_UpdateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' TestStep_Create and TestStep_CreateLink pass different args classes, so a handler written
    ''' for one is retyped before use with the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestStep_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As TestStep_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' An event declared with this delegate type can be raised with RaiseEvent only inside its
    ''' declaring class; outside code can only add or remove handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestStep_CreateLinkCompletedEventHandler(ByVal sender As Object, ByVal e As TestStep_CreateLinkCompletedEventArgs)
    
    ''' <summary>
    ''' A Custom Event of this delegate type can supply its own AddHandler, RemoveHandler and
    ''' RaiseEvent blocks, for example to keep subscribers in a list instead of a combined delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub TestStep_RetrieveByTestCaseIdCompletedEventHandler(ByVal sender As Object, ByVal e As TestStep_RetrieveByTestCaseIdCompletedEventArgs)
    
    ''' <summary>
    ''' User_Create, User_RetrieveById and User_RetrieveByUserName each use a separate args class,
    ''' so code handling all three in one place takes e As Object and tests its runtime type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub User_CreateCompletedEventHandler(ByVal sender As Object, ByVal e As User_CreateCompletedEventArgs)
    
    ''' <summary>
    ''' Two delegates of this type made from AddressOf on the same object's same method are equal,
    ''' so either one can be passed to RemoveHandler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub User_RetrieveByIdCompletedEventHandler(ByVal sender As Object, ByVal e As User_RetrieveByIdCompletedEventArgs)
    
    ''' <summary>
    ''' A handler written against this delegate is checked for compatible parameter types wherever
    ''' AddHandler or Handles names an event of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub User_RetrieveByUserNameCompletedEventHandler(ByVal sender As Object, ByVal e As User_RetrieveByUserNameCompletedEventArgs)
    
End Namespace
