' Client proxy that forwards calls over SOAP to a remote security-controller service. Each method
' packs its arguments into an object array in parameter order, passes it with the operation name
' to the inherited Invoke, and casts element 0 of the reply to the declared return type. Every
' operation carries the public id field as an inbound SOAP header, so callers set id before
' calling. The interface at the end lists the same operations without that header, so code that
' holds only the interface needs the concrete object to set id.
Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization


''' <summary>
''' The binding name and namespace decide how requests are addressed. DebuggerStepThrough makes the
''' debugger step over these generated wrappers instead of into them.
''' </summary>
<System.Web.Services.WebServiceBindingAttribute(Name:="SecurityControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SecurityControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements ISecurityControllerEJBBeanService
    
    ''' <summary>
    ''' Sent as a SOAP header on every call because each method's SoapHeaderAttribute names "id".
    ''' The field name must keep matching that string. Direction In means the header only goes to
    ''' the server and is never filled from a response.
    ''' </summary>
    Public id As IRMHeader
    
    Public Sub New()
        MyBase.New
        ' Default endpoint; assign Url after construction to reach a different server.
        Me.Url = "http://localhost:9080/IRMWebServices/services/SecurityControllerEJBBean"
    End Sub
    
    ''' <summary>
    ''' RPC-style message, so operation and parameter names in the namespace identify the call and
    ''' the empty action string leaves the SOAPAction blank.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function getEffectiveAttributePermissions(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveAttributePermissionsReturn")> String Implements ISecurityControllerEJBBeanService.getEffectiveAttributePermissions
        ' definitionId arrives as Object and is converted to Long before sending. With Option
        ' Strict Off a String "42" becomes 42 and a Double 3.6 rounds to 4. A value that cannot
        ' convert throws InvalidCastException before any request is made.
        Dim results() As Object = Me.Invoke("getEffectiveAttributePermissions", New Object() {CType(definitionId,Long)})
        ' Invoke returns the return value first, followed by any out parameters. This operation
        ' has none, so only index 0 is read.
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Sub setAttributePermissions(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object, ByVal listXML As String) Implements ISecurityControllerEJBBeanService.setAttributePermissions
        ' No return value is read. A fault reported by the server comes back as an exception
        ' thrown from Invoke, so a normal return means the server did not report a failure.
        Me.Invoke("setAttributePermissions", New Object() {CType(definitionId,Long), listXML})
    End Sub
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function getAttributePermissions(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal attributeDefId As Object, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getAttributePermissionsReturn")> String Implements ISecurityControllerEJBBeanService.getAttributePermissions
        ' Array order must match the method's parameter order, because Invoke serializes the array
        ' against this method's signature. For example, (7, "x", 0, 50) sends attributeDefId 7,
        ' filter "x", blockStart 0 and blockSize 50. The paging values are passed through
        ' unchecked.
        Dim results() As Object = Me.Invoke("getAttributePermissions", New Object() {CType(attributeDefId,Long), filter, blockStart, blockSize})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Sub deleteAttributePermissions(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object, ByVal listXML As String) Implements ISecurityControllerEJBBeanService.deleteAttributePermissions
        ' definitionId is converted to Long before the call, so a value that cannot convert
        ' throws InvalidCastException here and nothing is sent.
        Me.Invoke("deleteAttributePermissions", New Object() {CType(definitionId,Long), listXML})
    End Sub
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function getEffectiveUserClassificationGuideEntries(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserClassificationGuideEntriesReturn")> String Implements ISecurityControllerEJBBeanService.getEffectiveUserClassificationGuideEntries
        ' guideId is converted to Long as in the other methods, and blockStart and blockSize are
        ' sent unchanged to the server for paging.
        Dim results() As Object = Me.Invoke("getEffectiveUserClassificationGuideEntries", New Object() {CType(guideId,Long), blockStart, blockSize})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function getEffectiveUserSecurityDescriptors() As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserSecurityDescriptorsReturn")> String Implements ISecurityControllerEJBBeanService.getEffectiveUserSecurityDescriptors
        ' New Object(-1) {} is a zero-length array because the upper bound -1 gives no elements.
        ' It matches an operation with no parameters; only the id header identifies the caller.
        Dim results() As Object = Me.Invoke("getEffectiveUserSecurityDescriptors", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function hasSufficientSecurityDescriptors(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fpcId As Object) As <System.Xml.Serialization.SoapElementAttribute("hasSufficientSecurityDescriptorsReturn")> Boolean Implements ISecurityControllerEJBBeanService.hasSufficientSecurityDescriptors
        ' Both ids are converted to Long independently and in order, so a bad userId throws before
        ' fpcId is converted.
        Dim results() As Object = Me.Invoke("hasSufficientSecurityDescriptors", New Object() {CType(userId,Long), CType(fpcId,Long)})
        ' The reply is cast to Boolean. Under Option Strict Off a String reply such as "True"
        ' would also convert.
        Return CType(results(0),Boolean)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function getMissingSecurityDescriptors(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fpcId As Object) As <System.Xml.Serialization.SoapElementAttribute("getMissingSecurityDescriptorsReturn")> String Implements ISecurityControllerEJBBeanService.getMissingSecurityDescriptors
        ' Takes the same arguments as hasSufficientSecurityDescriptors but returns the reply as a
        ' String instead of a Boolean.
        Dim results() As Object = Me.Invoke("getMissingSecurityDescriptors", New Object() {CType(userId,Long), CType(fpcId,Long)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In)>  _
    Public Function getBeanId() As <System.Xml.Serialization.SoapElementAttribute("getBeanIdReturn")> String Implements ISecurityControllerEJBBeanService.getBeanId
        ' No parameters, so an empty array is sent as in getEffectiveUserSecurityDescriptors.
        Dim results() As Object = Me.Invoke("getBeanId", New Object(-1) {})
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' Mirrors the proxy's operations so callers can depend on this type and substitute another
''' implementation. The Object-typed id parameters carry over, so conversion to Long happens inside
''' the implementation, not at the call site.
''' </summary>
Public Interface ISecurityControllerEJBBeanService
    
    Function getEffectiveAttributePermissions(ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveAttributePermissionsReturn")> String
    
    Sub setAttributePermissions(ByVal definitionId As Object, ByVal listXML As String)
    
    Function getAttributePermissions(ByVal attributeDefId As Object, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getAttributePermissionsReturn")> String
    
    Sub deleteAttributePermissions(ByVal definitionId As Object, ByVal listXML As String)
    
    Function getEffectiveUserClassificationGuideEntries(ByVal guideId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserClassificationGuideEntriesReturn")> String
    
    Function getEffectiveUserSecurityDescriptors() As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserSecurityDescriptorsReturn")> String
    
    ''' <summary>
    ''' The Boolean result attribute matches the proxy's, so implementations return the deserialized
    ''' value directly.
    ''' </summary>
    Function hasSufficientSecurityDescriptors(ByVal userId As Object, ByVal fpcId As Object) As <System.Xml.Serialization.SoapElementAttribute("hasSufficientSecurityDescriptorsReturn")> Boolean
    
    Function getMissingSecurityDescriptors(ByVal userId As Object, ByVal fpcId As Object) As <System.Xml.Serialization.SoapElementAttribute("getMissingSecurityDescriptorsReturn")> String
    
    Function getBeanId() As <System.Xml.Serialization.SoapElementAttribute("getBeanIdReturn")> String
End Interface
