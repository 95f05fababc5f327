Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Pridenix
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ExecuteCustomExportCompletedEventHandler(ByVal sender As Object, ByVal e As ExecuteCustomExportCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetAllUnitsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllUnitsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetClientDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientDetailsCompletedEventArgs)
    
End Namespace
