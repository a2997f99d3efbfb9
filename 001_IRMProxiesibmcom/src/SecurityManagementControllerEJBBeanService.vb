' Wraps a remote security-administration SOAP service as ordinary synchronous .NET calls. The
' class turns each call into an RPC-style request through the inherited
' SoapHttpClientProtocol.Invoke, and the interface lists the same operations so callers can depend
' on it rather than on the concrete proxy. Classifications, reasons, exemptions, descriptors,
' guides and entries within guides are added, updated, deleted and read as XML strings, with
' numeric ids sent as Long values converted from Object parameters. Whatever the public id field
' holds at call time goes out as a header on every request, so one instance shares that header
' across all its calls.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' DesignerCategory("code") makes the IDE open this class in code view rather than a designer, and
''' DebuggerStepThrough makes the debugger step over these methods instead of into them. The binding
''' attribute supplies the binding name and the XML namespace that every method's request and
''' response wrappers below are written in.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="SecurityManagementControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class SecurityManagementControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements ISecurityManagementControllerEJBBeanService
    
    ''' <summary>
    ''' Every method's SoapHeader attribute finds this field by the name "id", so the field must
    ''' stay public and keep that name. Because each attribute uses Direction In, the header is only
    ''' written into requests, and a header in a response is never read back into this field.
    ''' </summary>
    Public id As IRMHeader
    
    ''' <summary>
    ''' The constructor only picks the endpoint; nothing is sent until a method is called.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Url can be reassigned after construction to aim the same instance at another server, and
        ' the new value applies from the next call on.
        Me.Url = "http://irmserver.example:9080/IRMWebServices/services/SecurityManagementControllerEJBBean"
    End Sub
    
    ''' <summary>
    ''' SoapRpcMethod makes the request and response RPC-encoded, wrapped in elements in the binding
    ''' namespace. The string given to Invoke below must equal this method's .NET name, because
    ''' Invoke uses that name to look up the method's attributes and parameter list.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addSecurityClassification(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object Implements ISecurityManagementControllerEJBBeanService.addSecurityClassification
        ' Invoke blocks until the reply arrives and returns the return value at index 0, followed
        ' by any out parameters; there are none here. A SOAP fault from the server surfaces as a
        ' SoapException, and a transport failure surfaces as a WebException, before results is
        ' assigned.
        Dim results() As Object = Me.Invoke("addSecurityClassification", New Object() {xml})
        ' The declared return type is Object, so the reply holds whatever the deserializer
        ' produced, and CLng normalizes it to Long before it is boxed back into Object. An int 17
        ' or a string "17" both come back as a boxed 17L, while non-numeric text throws
        ' InvalidCastException. The IDispatch MarshalAs only matters to callers that come in
        ' through COM interop.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' The SOAP reply carries no value, so the server can report failure only through a fault,
    ''' which Invoke raises as an exception. The BStr MarshalAs on the id means COM callers pass it
    ''' as a string, which CLng then parses.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub deleteSecurityClassification(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal classificationId As Object) Implements ISecurityManagementControllerEJBBeanService.deleteSecurityClassification
        ' CLng accepts any numeric type or numeric string and rounds fractions to even: 4.5
        ' becomes 4 and 5.5 becomes 6. Nothing becomes 0, so a missing id is sent to the server as
        ' 0 instead of failing here, and a value outside the Long range throws OverflowException
        ' before anything is sent.
        Me.Invoke("deleteSecurityClassification", New Object() {CLng(classificationId)})
    End Sub
    
    ''' <summary>
    ''' Update takes the id of an existing record plus its replacement XML, and the same CLng
    ''' conversion rules as delete apply to the id.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateSecurityClassification(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal classificationId As Object, ByVal xml As String) Implements ISecurityManagementControllerEJBBeanService.updateSecurityClassification
        ' Invoke matches array positions to the declared parameters in order, so the id must stay
        ' first and the XML second. Swapping them would make CLng or the serializer fail, or send
        ' the values under the wrong parameter names.
        Me.Invoke("updateSecurityClassification", New Object() {CLng(classificationId), xml})
    End Sub
    
    ''' <summary>
    ''' The list methods take no arguments, and the same id header goes with each request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationListReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationList
        ' New Object(-1) {} is a zero-length array (upper bound -1), which tells Invoke the method
        ' has no parameters to serialize.
        Dim results() As Object = Me.Invoke("getSecurityClassificationList", New Object(-1) {})
        ' CType to String only unboxes the reply. A nil reply element comes back as Nothing rather
        ' than an empty string, so code that parses the XML should expect that case.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Works like addSecurityClassification: it sends one XML string and returns the new reason's
    ''' id as a boxed Long.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addSecurityClassificationReason(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationReasonReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object Implements ISecurityManagementControllerEJBBeanService.addSecurityClassificationReason
        Dim results() As Object = Me.Invoke("addSecurityClassificationReason", New Object() {xml})
        ' A server reply that is already a Long passes through unchanged, so CLng here only
        ' matters when the deserializer produced another type.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' The reason id goes through CLng exactly as the classification id does, so "12", 12 and 12.0
    ''' all reach the server as 12.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub deleteSecurityClassificationReason(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal reasonId As Object) Implements ISecurityManagementControllerEJBBeanService.deleteSecurityClassificationReason
        ' The reason id is the only element of the argument array, matching the single parameter
        ' this method declares.
        Me.Invoke("deleteSecurityClassificationReason", New Object() {CLng(reasonId)})
    End Sub
    
    ''' <summary>
    ''' The reason id comes first and the XML second, the same parameter shape as the other update
    ''' methods.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateSecurityClassificationReason(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal reasonId As Object, ByVal xml As String) Implements ISecurityManagementControllerEJBBeanService.updateSecurityClassificationReason
        ' Nothing is returned, so callers that need the updated record must read it again through
        ' getSecurityClassificationReasonByID.
        Me.Invoke("updateSecurityClassificationReason", New Object() {CLng(reasonId), xml})
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationReasonList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationReasonListReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationReasonList
        ' This call has no parameters, the same as the other list methods.
        Dim results() As Object = Me.Invoke("getSecurityClassificationReasonList", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Works like addSecurityClassification, but for exemptions; the returned id is what the
    ''' exemption delete, update and ByID calls expect.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addSecurityClassificationExemption(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationExemptionReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object Implements ISecurityManagementControllerEJBBeanService.addSecurityClassificationExemption
        Dim results() As Object = Me.Invoke("addSecurityClassificationExemption", New Object() {xml})
        ' If the reply is not a whole number, CLng rounds it to even, so 7.5 would come back as 8.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' Delete sends only the converted id, and a fault from the server is the only failure signal.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub deleteSecurityClassificationExemption(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal exemptionId As Object) Implements ISecurityManagementControllerEJBBeanService.deleteSecurityClassificationExemption
        ' If exemptionId is an empty string, CLng throws InvalidCastException locally, so no
        ' request is sent.
        Me.Invoke("deleteSecurityClassificationExemption", New Object() {CLng(exemptionId)})
    End Sub
    
    ''' <summary>
    ''' The list returns one XML string for all exemptions; this proxy does no paging or filtering.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationExemptionList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationExemptionListReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationExemptionList
        ' No argument is sent for this call.
        Dim results() As Object = Me.Invoke("getSecurityClassificationExemptionList", New Object(-1) {})
        ' The string is returned without any check, so whether it is well-formed XML depends only
        ' on the server.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This update is declared after its list method, unlike the other groups, but the order of
    ''' members has no effect on the SOAP calls.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateSecurityClassificationExemption(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal exemptionId As Object, ByVal xml As String) Implements ISecurityManagementControllerEJBBeanService.updateSecurityClassificationExemption
        ' The same positional argument order applies: the converted id first, then the XML.
        Me.Invoke("updateSecurityClassificationExemption", New Object() {CLng(exemptionId), xml})
    End Sub
    
    ''' <summary>
    ''' Works like addSecurityClassification: it sends the descriptor XML and returns the new
    ''' descriptor's id as a boxed Long.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addSecurityDescriptor(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityDescriptorReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object Implements ISecurityManagementControllerEJBBeanService.addSecurityDescriptor
        Dim results() As Object = Me.Invoke("addSecurityDescriptor", New Object() {xml})
        ' The boxed Long returned here is the id accepted by deleteSecurityDescriptor,
        ' updateSecurityDescriptor and getSecurityDescriptorByID.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' COM callers pass the descriptor id as a BSTR string, and .NET callers may pass any value
    ''' that CLng accepts.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub deleteSecurityDescriptor(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal descriptorId As Object) Implements ISecurityManagementControllerEJBBeanService.deleteSecurityDescriptor
        ' The id is converted before Invoke, so a bad value fails locally with
        ' InvalidCastException or OverflowException instead of as a SOAP fault.
        Me.Invoke("deleteSecurityDescriptor", New Object() {CLng(descriptorId)})
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityDescriptorList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityDescriptorListReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityDescriptorList
        ' No parameters are sent; the header field still goes with this call.
        Dim results() As Object = Me.Invoke("getSecurityDescriptorList", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Updates an existing descriptor; the id goes through the same conversion as in delete.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateSecurityDescriptor(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal descriptorId As Object, ByVal xml As String) Implements ISecurityManagementControllerEJBBeanService.updateSecurityDescriptor
        ' The reply is discarded, and only exceptions from Invoke report failure.
        Me.Invoke("updateSecurityDescriptor", New Object() {CLng(descriptorId), xml})
    End Sub
    
    ''' <summary>
    ''' Adds a guide and returns its id. That id is the parent id that
    ''' addSecurityClassificationGuideEntry and getSecurityClassificationGuideEntryList take.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addSecurityClassificationGuide(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationGuideReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object Implements ISecurityManagementControllerEJBBeanService.addSecurityClassificationGuide
        Dim results() As Object = Me.Invoke("addSecurityClassificationGuide", New Object() {xml})
        ' The id comes back as a boxed Long even though callers see the type Object.
        Return CLng(results(0))
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub deleteSecurityClassificationGuide(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideId As Object) Implements ISecurityManagementControllerEJBBeanService.deleteSecurityClassificationGuide
        ' Only the guide id is sent. Whatever happens to the guide's entries is decided by the
        ' server, not by this proxy.
        Me.Invoke("deleteSecurityClassificationGuide", New Object() {CLng(guideId)})
    End Sub
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationGuideList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideListReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationGuideList
        ' This returns the guides themselves; a guide's entries come from
        ' getSecurityClassificationGuideEntryList, which pages through them.
        Dim results() As Object = Me.Invoke("getSecurityClassificationGuideList", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateSecurityClassificationGuide(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideId As Object, ByVal xml As String) Implements ISecurityManagementControllerEJBBeanService.updateSecurityClassificationGuide
        ' The id goes first and the XML second, as in every update method here.
        Me.Invoke("updateSecurityClassificationGuide", New Object() {CLng(guideId), xml})
    End Sub
    
    ''' <summary>
    ''' The ByID reads take one id, convert it with CLng and return one record's XML, or Nothing if
    ''' the reply is nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal classificationId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationByIDReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationByID
        ' Because of CLng, a string id such as "42" read from a form is sent as the number 42, not
        ' as text.
        Dim results() As Object = Me.Invoke("getSecurityClassificationByID", New Object() {CLng(classificationId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This is the exemption counterpart of getSecurityClassificationByID, with the same conversion
    ''' and null behaviour.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationExemptionByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal exemptionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationExemptionByIDReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationExemptionByID
        Dim results() As Object = Me.Invoke("getSecurityClassificationExemptionByID", New Object() {CLng(exemptionId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This reads the guide record only; its entries are fetched separately.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationGuideByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideByIDReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationGuideByID
        Dim results() As Object = Me.Invoke("getSecurityClassificationGuideByID", New Object() {CLng(guideId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This reads one reason by the id that addSecurityClassificationReason returned.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationReasonByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal reasonId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationReasonByIDReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationReasonByID
        Dim results() As Object = Me.Invoke("getSecurityClassificationReasonByID", New Object() {CLng(reasonId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This reads one descriptor by the id that addSecurityDescriptor returned.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityDescriptorByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal descriptorId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityDescriptorByIDReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityDescriptorByID
        Dim results() As Object = Me.Invoke("getSecurityDescriptorByID", New Object() {CLng(descriptorId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Unlike the other add methods, this one takes the parent guide id first and then the entry
    ''' XML, so the server knows which guide the entry belongs to. It returns the new entry's own
    ''' id, not the guide id. Here the MarshalAs attribute comes before SoapElement, and that order
    ''' has no effect.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addSecurityClassificationGuideEntry(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideId As Object, ByVal xml As String) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationGuideEntryReturn")> Object Implements ISecurityManagementControllerEJBBeanService.addSecurityClassificationGuideEntry
        ' The guide id is converted and placed first in the array to match the parameter order.
        ' The result is converted like the other add methods, so an entry id of 305 returns as a
        ' boxed 305L.
        Dim results() As Object = Me.Invoke("addSecurityClassificationGuideEntry", New Object() {CLng(guideId), xml})
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' Takes the entry id, not the guide id; the guide an entry belongs to is not sent on update.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateSecurityClassificationGuideEntry(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideEntryId As Object, ByVal xml As String) Implements ISecurityManagementControllerEJBBeanService.updateSecurityClassificationGuideEntry
        Me.Invoke("updateSecurityClassificationGuideEntry", New Object() {CLng(guideEntryId), xml})
    End Sub
    
    ''' <summary>
    ''' Deletes one entry by its own id, and the parent guide is not named in the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub deleteSecurityClassificationGuideEntry(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideEntryId As Object) Implements ISecurityManagementControllerEJBBeanService.deleteSecurityClassificationGuideEntry
        Me.Invoke("deleteSecurityClassificationGuideEntry", New Object() {CLng(guideEntryId)})
    End Sub
    
    ''' <summary>
    ''' Reads a single entry by its id and returns its XML, or Nothing for a nil reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationGuideEntryByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideEntryId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideEntryByIDReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationGuideEntryByID
        Dim results() As Object = Me.Invoke("getSecurityClassificationGuideEntryByID", New Object() {CLng(guideEntryId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Only guideId is an Object converted by CLng. blockStart and blockSize are typed Integer and
    ''' passed through unchanged as Int32 values, and the server decides what they mean. Because
    ''' Option Strict is Off, a Long argument is narrowed at the call site, so passing 3000000000L
    ''' throws OverflowException before Invoke runs.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityClassificationGuideEntryList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal guideId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideEntryListReturn")> String Implements ISecurityManagementControllerEJBBeanService.getSecurityClassificationGuideEntryList
        ' The array order of guide id, blockStart and blockSize must match the declared
        ' parameters, because Invoke maps the values to parameters by position.
        Dim results() As Object = Me.Invoke("getSecurityClassificationGuideEntryList", New Object() {CLng(guideId), blockStart, blockSize})
        ' Each call returns one block as XML. Paging through all entries means calling again with
        ' a new blockStart, and this proxy keeps no cursor between calls.
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' The members the security administration proxy implements. The add methods return the new
''' record's id as a boxed Long, declared Object.
''' </summary>
Public Interface ISecurityManagementControllerEJBBeanService

    ''' <summary>
    ''' The interface repeats the SoapElement and MarshalAs return attributes, but the SOAP calls
    ''' are driven by the attributes on the class methods, which Invoke looks up.
    ''' </summary>
    Function addSecurityClassification(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object

    ''' <summary>
    ''' The ids are typed Object so callers can pass strings, Integers or Longs; the implementation
    ''' converts them with CLng.
    ''' </summary>
    Sub deleteSecurityClassification(ByVal classificationId As Object)

    ''' <summary>
    ''' The update members take the target id followed by the full replacement XML.
    ''' </summary>
    Sub updateSecurityClassification(ByVal classificationId As Object, ByVal xml As String)

    ''' <summary>
    ''' The list members take no arguments and return XML text that callers must parse.
    ''' </summary>
    Function getSecurityClassificationList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationListReturn")> String

    Function addSecurityClassificationReason(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationReasonReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object

    Sub deleteSecurityClassificationReason(ByVal reasonId As Object)

    Sub updateSecurityClassificationReason(ByVal reasonId As Object, ByVal xml As String)

    Function getSecurityClassificationReasonList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationReasonListReturn")> String

    Function addSecurityClassificationExemption(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationExemptionReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object

    Sub deleteSecurityClassificationExemption(ByVal exemptionId As Object)

    Function getSecurityClassificationExemptionList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationExemptionListReturn")> String

    Sub updateSecurityClassificationExemption(ByVal exemptionId As Object, ByVal xml As String)

    Function addSecurityDescriptor(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityDescriptorReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object

    Sub deleteSecurityDescriptor(ByVal descriptorId As Object)

    Function getSecurityDescriptorList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityDescriptorListReturn")> String

    Sub updateSecurityDescriptor(ByVal descriptorId As Object, ByVal xml As String)

    Function addSecurityClassificationGuide(ByVal xml As String) As <System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationGuideReturn"), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)> Object

    Sub deleteSecurityClassificationGuide(ByVal guideId As Object)

    Function getSecurityClassificationGuideList() As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideListReturn")> String

    Sub updateSecurityClassificationGuide(ByVal guideId As Object, ByVal xml As String)

    Function getSecurityClassificationByID(ByVal classificationId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationByIDReturn")> String

    Function getSecurityClassificationExemptionByID(ByVal exemptionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationExemptionByIDReturn")> String

    Function getSecurityClassificationGuideByID(ByVal guideId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideByIDReturn")> String

    Function getSecurityClassificationReasonByID(ByVal reasonId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationReasonByIDReturn")> String

    Function getSecurityDescriptorByID(ByVal descriptorId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityDescriptorByIDReturn")> String

    ''' <summary>
    ''' This is the only add member that needs a parent id; the returned Object holds the new
    ''' entry's id.
    ''' </summary>
    Function addSecurityClassificationGuideEntry(ByVal guideId As Object, ByVal xml As String) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addSecurityClassificationGuideEntryReturn")> Object

    Sub updateSecurityClassificationGuideEntry(ByVal guideEntryId As Object, ByVal xml As String)

    Sub deleteSecurityClassificationGuideEntry(ByVal guideEntryId As Object)

    Function getSecurityClassificationGuideEntryByID(ByVal guideEntryId As Object) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideEntryByIDReturn")> String

    ''' <summary>
    ''' This is the only paged member. Its block parameters are plain Integers, while its guide id
    ''' follows the Object convention of the other ids.
    ''' </summary>
    Function getSecurityClassificationGuideEntryList(ByVal guideId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getSecurityClassificationGuideEntryListReturn")> String
End Interface
