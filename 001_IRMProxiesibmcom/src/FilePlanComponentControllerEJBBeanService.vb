Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' SOAP client for the file plan component endpoint. It follows the same pattern as the design
''' controller: the "id" header is sent with every call, Invoke is driven by the method name,
''' and results(0) holds the return value.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="FilePlanComponentControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class FilePlanComponentControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IFilePlanComponentControllerEJBBeanService
    
    ''' <summary>
    ''' This header field is bound by name in every attribute below, just as in the design
    ''' controller.
    ''' </summary>
    Public id As IRMHeader
    
    ''' <summary>
    ''' The constructor only sets the endpoint; every other setting comes from
    ''' SoapHttpClientProtocol. An object initializer such as With {.Url = ...}, the form Program
    ''' uses for the other proxies, runs after this body, so its value replaces this default.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' This default also points at localhost port 9080, so callers must override Url for
        ' any other server.
        Me.Url = "http://localhost:9080/IRMWebServices/services/FilePlanComponentControllerEJBBean"
    End Sub
    
    ''' <summary>
    ''' Direction In means the id header is written into each request but never read back from the
    ''' response, so the id field keeps whatever the caller assigned. The design controller uses
    ''' InOut and lets the server overwrite its copy. Every method in this class uses In.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAutoClassifyString(ByVal jndiName As String, ByVal objectToAutoClassify As String) As <System.Xml.Serialization.SoapElementAttribute("getAutoClassifyStringReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getAutoClassifyString
        ' Both strings are passed unchanged; an empty or Nothing value goes to the server as
        ' is.
        Dim results() As Object = Me.Invoke("getAutoClassifyString", New Object() {jndiName, objectToAutoClassify})
        ' CType to String passes a returned string through unchanged; a nil element gives Nothing.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' The declared return type is Object, but the value is always the Long made by CLng. It can be
    ''' handed straight back as any Object id parameter of this class: for example, a returned 42L
    ''' passed to getFilePlanComponentById goes through CLng again and is sent as 42.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addFilePlanComponent(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object, ByVal filePlanXml As String, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal parentFilePlanCompID As Object) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addFilePlanComponentReturn")> Object Implements IFilePlanComponentControllerEJBBeanService.addFilePlanComponent
        ' CLng runs on each id before Invoke, left to right. A bad parentFilePlanCompID therefore
        ' fails after definitionId has converted, and no request is sent. CLng turns the String
        ' "7" into 7 and Nothing into 0, and rounds a Double to even: 2.5 becomes 2 and 3.5
        ' becomes 4.
        Dim results() As Object = Me.Invoke("addFilePlanComponent", New Object() {CLng(definitionId), filePlanXml, CLng(parentFilePlanCompID)})
        ' The returned id of the new component comes back as a boxed Long.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' The view id comes back as a boxed Long. It fits directly into the filePlanViewId parameter
    ''' of getAllowedSourceList, getAllowedTargetList or getDescendentsCount, or into the viewId of
    ''' setSource and setTarget.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanComponentPrimaryViewId(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentPrimaryViewIdReturn")> Object Implements IFilePlanComponentControllerEJBBeanService.getFilePlanComponentPrimaryViewId
        ' The result is converted with CLng, so a response that cannot be read as a number
        ' raises an exception here instead of returning a value.
        Dim results() As Object = Me.Invoke("getFilePlanComponentPrimaryViewId", New Object() {CLng(filePlanComponentId)})
        ' A nil return element arrives as Nothing, which CLng turns into 0, so an absent view id
        ' and a view id of 0 look the same to the caller.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' Returns the server's string for one component without parsing it. The id follows the same
    ''' CLng rules as in addFilePlanComponent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanComponentById(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentByIdReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getFilePlanComponentById
        ' Passing Nothing as the id does not stop the call: CLng(Nothing) is 0, so the request
        ' asks for component 0.
        Dim results() As Object = Me.Invoke("getFilePlanComponentById", New Object() {CLng(filePlanComponentId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Takes a definition id, not a component id. Both kinds are plain Object, so passing the wrong
    ''' kind compiles and only shows in the server's reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanComponentStructure(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentStructureReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getFilePlanComponentStructure
        Dim results() As Object = Me.Invoke("getFilePlanComponentStructure", New Object() {CLng(definitionId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' includeInherited is forwarded as given; this class attaches no meaning of its own to it. The
    ''' id is still the only argument that can fail conversion before the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanComponentField(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, ByVal fieldName As String, ByVal includeInherited As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentFieldReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getFilePlanComponentField
        ' The three values are positional: the id as a Long, the field name as a string, then
        ' the Boolean flag.
        Dim results() As Object = Me.Invoke("getFilePlanComponentField", New Object() {CLng(filePlanComponentId), fieldName, includeInherited})
        ' As with the other string returns, a nil element gives Nothing rather than an empty
        ' string.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Unlike getFilePlanComponentField there is no includeInherited flag here. The third value is
    ''' the new field text, sent exactly as passed, including an empty string or Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub setFilePlanComponentField(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, ByVal fieldName As String, ByVal fieldValue As String) Implements IFilePlanComponentControllerEJBBeanService.setFilePlanComponentField
        ' This is a Sub, so any response body is ignored. A server fault still surfaces,
        ' because Invoke raises it as an exception.
        Me.Invoke("setFilePlanComponentField", New Object() {CLng(filePlanComponentId), fieldName, fieldValue})
    End Sub
    
    ''' <summary>
    ''' Success shows only as the absence of an exception; nothing is returned to show what the
    ''' server stored.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub addSource(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, ByVal sourceList As String) Implements IFilePlanComponentControllerEJBBeanService.addSource
        ' The list is sent as a single string; this method does not split or check it.
        Me.Invoke("addSource", New Object() {CLng(filePlanComponentId), sourceList})
    End Sub
    
    ''' <summary>
    ''' Mirrors addSource with a target list in place of the source list; the component id goes
    ''' through CLng in the same way.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub addTarget(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, ByVal targetList As String) Implements IFilePlanComponentControllerEJBBeanService.addTarget
        ' The same single-string rule applies as for addSource.
        Me.Invoke("addTarget", New Object() {CLng(filePlanComponentId), targetList})
    End Sub
    
    ''' <summary>
    ''' The view id can be the value returned by getFilePlanComponentPrimaryViewId, since that
    ''' method returns a boxed Long.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAllowedSourceList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedSourceListReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getAllowedSourceList
        ' Component id first, then view id, and both are converted with CLng.
        Dim results() As Object = Me.Invoke("getAllowedSourceList", New Object() {CLng(filePlanComponentId), CLng(filePlanViewId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' The boxed Long must be unboxed as Long. Converting it with CInt throws an OverflowException
    ''' once the count passes 2,147,483,647, for example at 3,000,000,000.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getDescendentsCount(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewId As Object) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getDescendentsCountReturn")> Object Implements IFilePlanComponentControllerEJBBeanService.getDescendentsCount
        ' The count is returned as a Long boxed in Object rather than as an Integer, so a
        ' count above Integer.MaxValue still fits.
        Dim results() As Object = Me.Invoke("getDescendentsCount", New Object() {CLng(filePlanComponentId), CLng(filePlanViewId)})
        ' A nil count becomes 0 through CLng. That value cannot be told apart from a real count of
        ' zero.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' Takes the same two ids in the same order as getDescendentsCount.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAllowedTargetList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedTargetListReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getAllowedTargetList
        ' Same order and conversions as getAllowedSourceList.
        Dim results() As Object = Me.Invoke("getAllowedTargetList", New Object() {CLng(filePlanComponentId), CLng(filePlanViewId)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' setSource returns the server's string, while setTarget is a Sub. Code that switches between
    ''' the two must handle the result differently.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function setSource(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal viewId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal oldSourceId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal newSourceId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal partId As Object) As <System.Xml.Serialization.SoapElementAttribute("setSourceReturn")> String Implements IFilePlanComponentControllerEJBBeanService.setSource
        ' The five ids are all converted with CLng, in the order view, component, old source,
        ' new source, part. If any one of them fails to convert, nothing is sent.
        Dim results() As Object = Me.Invoke("setSource", New Object() {CLng(viewId), CLng(filePlanComponentId), CLng(oldSourceId), CLng(newSourceId), CLng(partId)})
        ' The returned string is passed back unparsed.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' All four ids must convert with CLng. One failure raises before the request is built, so no
    ''' part of the change is sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub setTarget(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal viewId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal oldTargetId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal newTargetId As Object) Implements IFilePlanComponentControllerEJBBeanService.setTarget
        ' The order here is view, component, old target, new target. There is no part id here,
        ' unlike setSource.
        Me.Invoke("setTarget", New Object() {CLng(viewId), CLng(filePlanComponentId), CLng(oldTargetId), CLng(newTargetId)})
    End Sub
    
    ''' <summary>
    ''' Takes only a list string and no id, so there is no CLng step and nothing here can raise a
    ''' conversion error before the call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAllowedLocalActionList(ByVal filePlanComponentList As String) As <System.Xml.Serialization.SoapElementAttribute("getAllowedLocalActionListReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getAllowedLocalActionList
        ' The component list goes as one string, and the response is returned without parsing.
        Dim results() As Object = Me.Invoke("getAllowedLocalActionList", New Object() {filePlanComponentList})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' hostRecordList comes first and the record host id second. This is the reverse of methods
    ''' such as addSource, which put the id first.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getAllowedHostActionList(ByVal hostRecordList As String, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal recordHostID As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedHostActionListReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getAllowedHostActionList
        ' Only the record host id is converted; the list string goes through as given.
        Dim results() As Object = Me.Invoke("getAllowedHostActionList", New Object() {hostRecordList, CLng(recordHostID)})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Like addFilePlanComponent, this returns the new id as a boxed Long. It places the component
    ''' by a path string instead of a parent id, and sends the path untouched.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addFilePlanComponentToFullPath(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object, ByVal filePlanXml As String, ByVal fullPath As String, ByVal dualNamingOption As Integer) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addFilePlanComponentToFullPathReturn")> Object Implements IFilePlanComponentControllerEJBBeanService.addFilePlanComponentToFullPath
        ' dualNamingOption is already an Integer and is sent without conversion, while
        ' definitionId goes through CLng.
        Dim results() As Object = Me.Invoke("addFilePlanComponentToFullPath", New Object() {CLng(definitionId), filePlanXml, fullPath, dualNamingOption})
        ' The result goes through CLng like the other id returns, so a nil element yields 0.
        Return CLng(results(0))
    End Function
    
    ''' <summary>
    ''' The parameter is spelled filePlanComponentID, with a capital ID. In RPC messages the
    ''' parameter name becomes the element name, so this spelling differs on the wire from the
    ''' filePlanComponentId used elsewhere and must stay as it is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getEffectiveUserPermissionsList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentID As Object) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserPermissionsListReturn")> String Implements IFilePlanComponentControllerEJBBeanService.getEffectiveUserPermissionsList
        ' The permissions come back as a single string, which may be Nothing if the response
        ' element is nil.
        Dim results() As Object = Me.Invoke("getEffectiveUserPermissionsList", New Object() {CLng(filePlanComponentID)})
        ' Nothing here splits the permissions string into entries; the caller receives the whole
        ' value.
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' The members the file plan component proxy implements, with the class's signatures less its
''' MarshalAs marks.
''' </summary>
Public Interface IFilePlanComponentControllerEJBBeanService

    ''' <summary>
    ''' Calls made through this interface land on the class method, and the attributes on that
    ''' method drive the SOAP message. The SoapElement marks here have no effect of their own on the
    ''' wire.
    ''' </summary>
    Function getAutoClassifyString(ByVal jndiName As String, ByVal objectToAutoClassify As String) As <System.Xml.Serialization.SoapElementAttribute("getAutoClassifyStringReturn")> String

    ''' <summary>
    ''' The Object return is still a boxed Long when called through the interface. Code that holds
    ''' only the interface must still unbox it as Long.
    ''' </summary>
    Function addFilePlanComponent(ByVal definitionId As Object, ByVal filePlanXml As String, ByVal parentFilePlanCompID As Object) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addFilePlanComponentReturn")> Object

    Function getFilePlanComponentPrimaryViewId(ByVal filePlanComponentId As Object) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentPrimaryViewIdReturn")> Object

    Function getFilePlanComponentById(ByVal filePlanComponentId As Object) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentByIdReturn")> String

    Function getFilePlanComponentStructure(ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentStructureReturn")> String

    Function getFilePlanComponentField(ByVal filePlanComponentId As Object, ByVal fieldName As String, ByVal includeInherited As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentFieldReturn")> String

    ''' <summary>
    ''' Interface callers also get no result from setting a field; failure shows only as an
    ''' exception.
    ''' </summary>
    Sub setFilePlanComponentField(ByVal filePlanComponentId As Object, ByVal fieldName As String, ByVal fieldValue As String)

    Sub addSource(ByVal filePlanComponentId As Object, ByVal sourceList As String)

    Sub addTarget(ByVal filePlanComponentId As Object, ByVal targetList As String)

    Function getAllowedSourceList(ByVal filePlanComponentId As Object, ByVal filePlanViewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedSourceListReturn")> String

    ''' <summary>
    ''' The same unboxing rule applies here: a count above the Integer range needs Long.
    ''' </summary>
    Function getDescendentsCount(ByVal filePlanComponentId As Object, ByVal filePlanViewId As Object) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getDescendentsCountReturn")> Object

    Function getAllowedTargetList(ByVal filePlanComponentId As Object, ByVal filePlanViewId As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedTargetListReturn")> String

    ''' <summary>
    ''' setSource returns a String while setTarget below is a Sub, matching the class.
    ''' </summary>
    Function setSource(ByVal viewId As Object, ByVal filePlanComponentId As Object, ByVal oldSourceId As Object, ByVal newSourceId As Object, ByVal partId As Object) As <System.Xml.Serialization.SoapElementAttribute("setSourceReturn")> String

    Sub setTarget(ByVal viewId As Object, ByVal filePlanComponentId As Object, ByVal oldTargetId As Object, ByVal newTargetId As Object)

    Function getAllowedLocalActionList(ByVal filePlanComponentList As String) As <System.Xml.Serialization.SoapElementAttribute("getAllowedLocalActionListReturn")> String

    ''' <summary>
    ''' Parameter names match the class, including recordHostID. They do not affect the wire through
    ''' this interface, but keeping them equal keeps named arguments working against both.
    ''' </summary>
    Function getAllowedHostActionList(ByVal hostRecordList As String, ByVal recordHostID As Object) As <System.Xml.Serialization.SoapElementAttribute("getAllowedHostActionListReturn")> String

    Function addFilePlanComponentToFullPath(ByVal definitionId As Object, ByVal filePlanXml As String, ByVal fullPath As String, ByVal dualNamingOption As Integer) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addFilePlanComponentToFullPathReturn")> Object

    Function getEffectiveUserPermissionsList(ByVal filePlanComponentID As Object) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserPermissionsListReturn")> String
End Interface
