' Calls the file plan design operations of a SOAP web service and returns their results. The proxy
' class inherits the framework's SOAP client. Each method packs its arguments into an object
' array, passes the operation name to Invoke, and casts the first element of the array that comes
' back. Every call carries the public id field as an inbound SOAP header, so a caller sets Url and
' id before calling any method, as the example does with the service id from a login. Identifier
' arguments are taken as Object and converted to Long before sending, and the add operation
' returns its new id as a boxed Long.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="FilePlanDesignControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class FilePlanDesignControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IFilePlanDesignControllerEJBBeanService
    
    ''' <summary>
    ''' Each method's SoapHeaderAttribute names this field, so its current value goes out as the id
    ''' header on every call; assigning a new header switches the session for the calls that follow.
    ''' </summary>
    Public id As IRMHeader
    
    Public Sub New()
        MyBase.New
        ' This is only a default endpoint; callers replace Url before calling, as the example does
        ' by appending the bean name to a base address.
        Me.Url = "http://localhost:9080/IRMWebServices/services/FilePlanDesignControllerEJBBean"
    End Sub
    
    ''' <summary>
    ''' Every method carries the same two attributes: the inbound id header, and RPC style with an
    ''' empty action and the same namespace for request and response; the operation name passed to
    ''' Invoke must match the service's operation exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanViewByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewID As Object) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanViewByIDReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getFilePlanViewByID
        ' CLng runs before any request is built, so a number or a numeric string both work: "42"
        ' sends 42, 41.6 rounds to 42, and "abc" throws InvalidCastException without contacting
        ' the service.
        Dim results() As Object = Me.Invoke("getFilePlanViewByID", New Object() {CLng(filePlanViewID)})
        ' The single return element arrives at index zero; if it is Nothing, the cast passes
        ' Nothing through to the caller.
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addFilePlanView(ByVal filePlanViewXML As String) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addFilePlanViewReturn")> Object Implements IFilePlanDesignControllerEJBBeanService.addFilePlanView
        ' The XML text is sent unchanged, with no conversion or validation on this side.
        Dim results() As Object = Me.Invoke("addFilePlanView", New Object() {filePlanViewXML})
        ' The reply is boxed as a Long, so it can be passed straight back into the ID-taking
        ' methods, whose CLng accepts it; a Nothing reply becomes 0 here rather than failing.
        Return CLng(results(0))
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanViewList(ByVal onlyRootNavigation As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanViewListReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getFilePlanViewList
        ' Unlike the identifiers, the flag is sent as is, with no conversion.
        Dim results() As Object = Me.Invoke("getFilePlanViewList", New Object() {onlyRootNavigation})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanViewByName(ByVal filePlanViewName As String) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanViewByNameReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getFilePlanViewByName
        Dim results() As Object = Me.Invoke("getFilePlanViewByName", New Object() {filePlanViewName})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getRelationshipDefinitionByID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal relationshipDefinitionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getRelationshipDefinitionByIDReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getRelationshipDefinitionByID
        ' This uses the same conversion as the view id, so a non-numeric value fails locally
        ' before any call is made.
        Dim results() As Object = Me.Invoke("getRelationshipDefinitionByID", New Object() {CLng(relationshipDefinitionID)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getRelationshipDefinitionList() As <System.Xml.Serialization.SoapElementAttribute("getRelationshipDefinitionListReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getRelationshipDefinitionList
        ' An empty array, New Object(-1), calls the operation with no parameters.
        Dim results() As Object = Me.Invoke("getRelationshipDefinitionList", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getRelationshipDefinitionListByFPViewID(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewID As Object) As <System.Xml.Serialization.SoapElementAttribute("getRelationshipDefinitionListByFPViewIDReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getRelationshipDefinitionListByFPViewID
        ' This takes the same kind of view id as getFilePlanViewByID, so the value returned by
        ' addFilePlanView can be reused here.
        Dim results() As Object = Me.Invoke("getRelationshipDefinitionListByFPViewID", New Object() {CLng(filePlanViewID)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAllowedComponentDefinitionSourceList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal viewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedComponentDefinitionSourceListReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getAllowedComponentDefinitionSourceList
        ' Both ids are converted in order, so the first bad value throws before the second is
        ' checked; the array order must match the parameter order the service declares.
        Dim results() As Object = Me.Invoke("getAllowedComponentDefinitionSourceList", New Object() {CLng(definitionId), CLng(viewId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAllowedComponentDefinitionTargetList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal viewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedComponentDefinitionTargetListReturn")> String Implements IFilePlanDesignControllerEJBBeanService.getAllowedComponentDefinitionTargetList
        ' This call has the same shape as the source list call and differs only in the operation
        ' name, so swapping the two names would silently return the other list.
        Dim results() As Object = Me.Invoke("getAllowedComponentDefinitionTargetList", New Object() {CLng(definitionId), CLng(viewId)})
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' The members the file plan design proxy implements. A signature changed on the class must be
''' changed here too.
''' </summary>
Public Interface IFilePlanDesignControllerEJBBeanService

    ''' <summary>
    ''' The interface keeps the class's Object parameters, so code typed against it can pass a Long,
    ''' a numeric string, or the value addFilePlanView returned.
    ''' </summary>
    Function getFilePlanViewByID(ByVal filePlanViewID As Object) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanViewByIDReturn")> String

    ''' <summary>
    ''' At runtime this Object holds the Long produced by the class's CLng.
    ''' </summary>
    Function addFilePlanView(ByVal filePlanViewXML As String) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addFilePlanViewReturn")> Object

    Function getFilePlanViewList(ByVal onlyRootNavigation As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanViewListReturn")> String

    Function getFilePlanViewByName(ByVal filePlanViewName As String) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanViewByNameReturn")> String

    Function getRelationshipDefinitionByID(ByVal relationshipDefinitionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getRelationshipDefinitionByIDReturn")> String

    Function getRelationshipDefinitionList() As <System.Xml.Serialization.SoapElementAttribute("getRelationshipDefinitionListReturn")> String

    Function getRelationshipDefinitionListByFPViewID(ByVal filePlanViewID As Object) As <System.Xml.Serialization.SoapElementAttribute("getRelationshipDefinitionListByFPViewIDReturn")> String

    Function getAllowedComponentDefinitionSourceList(ByVal definitionId As Object, ByVal viewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedComponentDefinitionSourceListReturn")> String

    Function getAllowedComponentDefinitionTargetList(ByVal definitionId As Object, ByVal viewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedComponentDefinitionTargetListReturn")> String
End Interface
