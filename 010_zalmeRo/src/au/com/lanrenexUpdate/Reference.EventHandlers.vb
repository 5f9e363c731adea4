Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace au.com.lanrenexUpdate
    
    ''' <summary>
    ''' Handlers of this type take the sender and a VersionCompletedEventArgs; any method attached
    ''' must match this signature exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub VersionCompletedEventHandler(ByVal sender As Object, ByVal e As VersionCompletedEventArgs)
    
    ''' <summary>
    ''' Same shape as above, with UpdateVersionsCompletedEventArgs as the argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub UpdateVersionsCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateVersionsCompletedEventArgs)
    
    ''' <summary>
    ''' Same shape again, with ReplaceTableCompletedEventArgs as the argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")>  _
    Public Delegate Sub ReplaceTableCompletedEventHandler(ByVal sender As Object, ByVal e As ReplaceTableCompletedEventArgs)
End Namespace
