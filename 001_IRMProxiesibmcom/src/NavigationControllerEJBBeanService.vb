Option Strict Off
Option Explicit On

Imports IRMProxies.ibm.com
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Client proxy for the navigation service. The interface it implements is nested inside the
''' class, which is why the Implements clause names the class first.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="NavigationControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class NavigationControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements NavigationControllerEJBBeanService.INavigationControllerEJBBeanService

    ''' <summary>
    ''' Bound by name to the SoapHeader attributes below, and sent in only.
    ''' </summary>
    Public id As IRMHeader

    ''' <summary>
    ''' The constructor only sets Url and leaves the id header field as Nothing, so the caller must
    ''' assign an IRMHeader before any call if the service id should go out with the request.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' This is only a default endpoint. Set Url before calling to use a different server.
        Me.Url = "http://localhost:9080/IRMWebServices/services/NavigationControllerEJBBean"
    End Sub

    ''' <summary>
    ''' The header name "id" must match the public field's name, and the string given to Invoke must
    ''' match this method's name. A COM caller can pass ids as strings: with Option Strict Off, "42"
    ''' sends 42 and "2.5" rounds to even and sends 2. blockStart and blockSize are sent as given,
    ''' with no check for negative or zero values.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getTargetList(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewId As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal partId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getTargetListReturn")> String Implements INavigationControllerEJBBeanService.getTargetList
        ' Each of the three ids goes through CType to Long, so Nothing becomes 0 and
        ' non-numeric text throws. The order of the five arguments must stay as declared.
        Dim results() As Object = Me.Invoke("getTargetList", New Object() {CType(filePlanViewId,Long), CType(filePlanComponentId,Long), CType(partId,Long), blockStart, blockSize})
        ' Invoke returns the response parts in order, and only the first part is read here. A nil
        ' element comes back as Nothing.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Unlike the list variant below, this call returns a single id as an Object, which the
    ''' IDispatch marshalling hands to COM callers.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanComponentIdByFullPath(ByVal fullPath As String, ByVal [option] As Integer) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentIdByFullPathReturn")> Object Implements INavigationControllerEJBBeanService.getFilePlanComponentIdByFullPath
        ' The path string and option are forwarded unchanged, and option has no range check
        ' here.
        Dim results() As Object = Me.Invoke("getFilePlanComponentIdByFullPath", New Object() {fullPath, [option]})
        ' The server's id is returned boxed in an Object, so callers unbox it as Long.
        Return CType(results(0),Long)
    End Function

    ''' <summary>
    ''' This takes the same two inputs as getFilePlanComponentIdByFullPath but returns the server's
    ''' list as one String, not as a boxed number.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFilePlanComponentIdListByFullPath(ByVal fullPath As String, ByVal [option] As Integer) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentIdListByFullPathReturn")> String Implements INavigationControllerEJBBeanService.getFilePlanComponentIdListByFullPath
        ' The argument order is path first and option second, which matches the single-id call
        ' above.
        Dim results() As Object = Me.Invoke("getFilePlanComponentIdListByFullPath", New Object() {fullPath, [option]})
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' This has three parameters; the two ids are marshalled as BStr for COM callers, and option is
    ''' a plain Integer.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFullPathById(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fileComponentId As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal viewId As Object, ByVal [option] As Integer) As <System.Xml.Serialization.SoapElementAttribute("getFullPathByIdReturn")> String Implements INavigationControllerEJBBeanService.getFullPathById
        ' The component id comes before the view id. Both are converted to Long before
        ' sending.
        Dim results() As Object = Me.Invoke("getFullPathById", New Object() {CType(fileComponentId,Long), CType(viewId,Long), [option]})
        ' The server's path text is passed back as received; nothing here parses it.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' This has the same shape as getTargetList but without the part id, so it sends four RPC
    ''' parameters instead of five.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSourceList(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanViewId As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getSourceListReturn")> String Implements INavigationControllerEJBBeanService.getSourceList
        ' The order is view id, component id, block start, block size. The first two go through
        ' the same Long conversion as in getTargetList, so Nothing is sent as 0.
        Dim results() As Object = Me.Invoke("getSourceList", New Object() {CType(filePlanViewId,Long), CType(filePlanComponentId,Long), blockStart, blockSize})
        ' Paging of the result is left to the server; the block values only travel in the request.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Unlike getFullPathById, this takes no view id, only the component id and the option.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getFullPathListById(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fileComponentId As Object, ByVal [option] As Integer) As <System.Xml.Serialization.SoapElementAttribute("getFullPathListByIdReturn")> String Implements INavigationControllerEJBBeanService.getFullPathListById
        ' Only the component id is converted to Long; option is an Integer and is passed through
        ' unchanged.
        Dim results() As Object = Me.Invoke("getFullPathListById", New Object() {CType(fileComponentId,Long), [option]})
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Even with no parameters, this call still carries the id header, because its SoapHeader
    ''' attribute is the same as on every other method.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getBeanId() As <System.Xml.Serialization.SoapElementAttribute("getBeanIdReturn")> String Implements INavigationControllerEJBBeanService.getBeanId
        ' The empty argument array matches the operation's lack of parameters.
        Dim results() As Object = Me.Invoke("getBeanId", New Object(-1) {})
        ' CType yields Nothing when the response element is nil, so callers must allow for a null
        ' bean id.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' The contract the proxy implements. Each return type and response element name must match
    ''' the proxy method with the same name.
    ''' </summary>
    Public Interface INavigationControllerEJBBeanService

        ''' <summary>
        ''' The parameter order here must match the proxy method, because the class binds to it
        ''' through Implements. The BStr marshalling is declared only on the class parameters.
        ''' </summary>
        Function getTargetList(ByVal filePlanViewId As Object, ByVal filePlanComponentId As Object, ByVal partId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getTargetListReturn")> String

        ''' <summary>
        ''' The Object return type and its IDispatch marshalling must stay the same as in the class,
        ''' or the Implements clause stops compiling.
        ''' </summary>
        Function getFilePlanComponentIdByFullPath(ByVal fullPath As String, ByVal [option] As Integer) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentIdByFullPathReturn")> Object

        ''' <summary>
        ''' This returns String, unlike the single-id lookup just above it.
        ''' </summary>
        Function getFilePlanComponentIdListByFullPath(ByVal fullPath As String, ByVal [option] As Integer) As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentIdListByFullPathReturn")> String

        ''' <summary>
        ''' The component id comes before the view id, the same as in the proxy method and in its
        ''' RPC argument array.
        ''' </summary>
        Function getFullPathById(ByVal fileComponentId As Object, ByVal viewId As Object, ByVal [option] As Integer) As <System.Xml.Serialization.SoapElementAttribute("getFullPathByIdReturn")> String

        ''' <summary>
        ''' This has four parameters, in the same order the proxy sends them to Invoke.
        ''' </summary>
        Function getSourceList(ByVal filePlanViewId As Object, ByVal filePlanComponentId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getSourceListReturn")> String

        ''' <summary>
        ''' This has two parameters, with no view id, matching the proxy's getFullPathListById.
        ''' </summary>
        Function getFullPathListById(ByVal fileComponentId As Object, ByVal [option] As Integer) As <System.Xml.Serialization.SoapElementAttribute("getFullPathListByIdReturn")> String

        ''' <summary>
        ''' This takes no arguments and returns a String bound to the response element
        ''' getBeanIdReturn.
        ''' </summary>
        Function getBeanId() As <System.Xml.Serialization.SoapElementAttribute("getBeanIdReturn")> String
    End Interface
End Class
