' Declares one completion-callback signature per remote operation, so that a caller can supply a
' method to receive the outcome of a call it did not wait on. Every delegate here takes the
' raising object, typed only as Object, plus an argument object whose type is specific to that one
' operation, and returns nothing. The declarations hold no state and impose no order of calls
' among themselves; any ordering comes only from when each operation's callback is invoked. Option
' Strict Off allows late binding and implicit narrowing in this file, while Option Explicit On
' still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MantisSoapConnect
    
    ''' <summary>
    ''' The attribute only marks the declaration as produced by the named tool, so code-analysis
    ''' tools can tell it from hand-written code; it changes nothing at run time. Because sender is
    ''' typed Object, a handler that needs the raising instance must convert it, or with Option
    ''' Strict Off can call members on it late-bound, which fails only at run time if the member is
    ''' absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_config_get_stringCompletedEventHandler(ByVal sender As Object, ByVal e As mc_config_get_stringCompletedEventArgs)
    
    ''' <summary>
    ''' The mc_enum_* handlers from here down to mc_enum_view_states share one shape and differ only
    ''' in their second parameter's type. A method written with exactly one of these argument types
    ''' cannot be bound to a delegate whose argument type is different, so each lookup needs its own
    ''' handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_access_levelsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_access_levelsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_custom_field_typesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_custom_field_typesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_etasCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_etasCompletedEventArgs)
    
    ''' <summary>
    ''' Unlike the other mc_enum_* handlers, this one is not tied to a single named list. Its
    ''' argument type is still distinct, so it cannot share a handler written with another lookup's
    ''' argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_getCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_getCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_prioritiesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_prioritiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_project_statusCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_project_statusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_project_view_statesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_project_view_statesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_projectionsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_projectionsCompletedEventArgs)
    
    ''' <summary>
    ''' Visual Basic's relaxed delegate conversion lets AddressOf bind a method that declares no
    ''' parameters at all, or whose parameters are wider types such as Object. One such method can
    ''' therefore serve several of these delegates when it ignores which operation finished.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_reproducibilitiesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_reproducibilitiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_resolutionsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_resolutionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_severitiesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_severitiesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_statusCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_statusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_enum_view_statesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_enum_view_statesCompletedEventArgs)
    
    ''' <summary>
    ''' The three mc_filter_* delegates are separate types even though the names differ only by
    ''' suffix. A handler attached for one filter query's outcome is never reached through another
    ''' filter query's delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_filter_getCompletedEventHandler(ByVal sender As Object, ByVal e As mc_filter_getCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_filter_get_issue_headersCompletedEventHandler(ByVal sender As Object, ByVal e As mc_filter_get_issue_headersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_filter_get_issuesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_filter_get_issuesCompletedEventArgs)
    
    ''' <summary>
    ''' Being a Sub, the delegate returns nothing, so a handler cannot hand a value back to whoever
    ''' invokes it. Anything a later step needs must be stored by the handler somewhere both sides
    ''' can reach.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_addCompletedEventArgs)
    
    ''' <summary>
    ''' The attachment add, delete and get delegates below are three distinct types. Code that
    ''' reacts to every attachment change must attach a handler to each of them separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_attachment_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_attachment_addCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_attachment_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_attachment_deleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_attachment_getCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_attachment_getCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_checkinCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_checkinCompletedEventArgs)
    
    ''' <summary>
    ''' Like every delegate, this one can hold several methods combined; invoking it runs them one
    ''' after another in the order they were added. If one method throws, the methods after it in
    ''' the list do not run and the exception goes to the invoker.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_deleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_existsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_existsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_getCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_getCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate passes nothing about the requested operation beyond the argument object. A
    ''' handler that must match a result to the call that produced it has to find that link in the
    ''' argument object or in its own state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_get_biggest_idCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_get_biggest_idCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_get_id_from_summaryCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_get_id_from_summaryCompletedEventArgs)
    
    ''' <summary>
    ''' The note add and delete delegates are separate types, as are the relationship add and delete
    ''' delegates that follow. A single handler covers both directions only through relaxed
    ''' conversion with wider parameter types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_note_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_note_addCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_note_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_note_deleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_relationship_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_relationship_addCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_relationship_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_relationship_deleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_issue_updateCompletedEventHandler(ByVal sender As Object, ByVal e As mc_issue_updateCompletedEventArgs)
    
    ''' <summary>
    ''' The mc_project_* delegates from here down to mc_project_version_update mirror the
    ''' issue-level ones for project-scoped operations. The attachment add, delete and get trio
    ''' again uses three distinct delegate types rather than one shared one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_addCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_attachment_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_attachment_addCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_attachment_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_attachment_deleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_attachment_getCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_attachment_getCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_deleteCompletedEventArgs)
    
    ''' <summary>
    ''' Each project query returns its outcome through its own argument type. A handler for one
    ''' query, such as categories, is not interchangeable with a handler for another, such as custom
    ''' fields, unless its parameters are widened.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_attachmentsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_attachmentsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_categoriesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_categoriesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_custom_fieldsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_custom_fieldsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_issue_headersCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_issue_headersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_issuesCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_issuesCompletedEventArgs)
    
    ''' <summary>
    ''' The released and unreleased version queries have separate delegate types. A caller that
    ''' needs both lists must attach to both and combine the results itself, since the two callbacks
    ''' need not come in any particular order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_released_versionsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_released_versionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_unreleased_versionsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_unreleased_versionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_usersCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_usersCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_get_versionsCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_get_versionsCompletedEventArgs)
    
    ''' <summary>
    ''' The version add, delete and update delegates are distinct types. Keeping a local copy of the
    ''' version list in step therefore takes one handler per delegate, or one widened handler
    ''' attached three times.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_version_addCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_version_addCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_version_deleteCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_version_deleteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_project_version_updateCompletedEventHandler(ByVal sender As Object, ByVal e As mc_project_version_updateCompletedEventArgs)
    
    ''' <summary>
    ''' The handler receives only sender and the argument object, with no user or project passed
    ''' separately. Any context a handler needs beyond those two must already be held by the
    ''' handler's own object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_projects_get_user_accessibleCompletedEventHandler(ByVal sender As Object, ByVal e As mc_projects_get_user_accessibleCompletedEventArgs)
    
    ''' <summary>
    ''' This is the last delegate in the namespace and has the same two-parameter shape as all the
    ''' others. A method with no parameters or with Object-typed parameters can be bound to it under
    ''' relaxed delegate conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub mc_versionCompletedEventHandler(ByVal sender As Object, ByVal e As mc_versionCompletedEventArgs)
    
End Namespace
