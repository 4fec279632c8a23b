Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ValmeRex.RegistrationSerivce
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0")>  _
    Public Delegate Sub ActivationProcessCompletedEventHandler(ByVal sender As Object, ByVal e As ActivationProcessCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0")>  _
    Public Delegate Sub ActivationProcessforOEMCompletedEventHandler(ByVal sender As Object, ByVal e As ActivationProcessforOEMCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0")>  _
    Public Delegate Sub TrailcheckerCompletedEventHandler(ByVal sender As Object, ByVal e As TrailcheckerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.57.0")>  _
    Public Delegate Sub uninstallAndRegisterCompletedEventHandler(ByVal sender As Object, ByVal e As uninstallAndRegisterCompletedEventArgs)
End Namespace
