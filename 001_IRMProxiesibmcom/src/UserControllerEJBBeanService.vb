Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The debugger steps over these members, and the "code" designer category stops the IDE from
''' opening this class in a design surface. The binding name and namespace must match the
''' service's WSDL binding.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="UserControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class UserControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IUserControllerEJBBeanService

    ''' <summary>
    ''' Every method below sends this field as the request's "id" SOAP header. The direction is
    ''' In, so set it before calling; the server never writes back into it.
    ''' </summary>
    Public id As IRMHeader

    ''' <summary>
    ''' MyBase.New sets the protocol's defaults first, so assigning Url afterwards replaces only the
    ''' endpoint. The id header field starts as Nothing and keeps that value until a caller assigns
    ''' it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This default points at a local server; callers targeting another host must set Url
        ' after construction.
        Me.Url = "http://localhost:9080/IRMWebServices/services/UserControllerEJBBean"
    End Sub

    ''' <summary>
    ''' Every proxy method here shares this pair of marks. The SoapHeader mark ties the public id
    ''' field to the request, and the RPC mark's empty action string sends an empty SOAPAction while
    ''' placing the request and response elements in the binding's namespace. The BStr mark on
    ''' groupId affects only COM callers, since .NET callers may pass any value CLng accepts.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getGroupById(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal groupId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getGroupByIdReturn")> String Implements IUserControllerEJBBeanService.getGroupById
        ' Invoke finds this method's SOAP metadata by the name string, so renaming the
        ' function without changing the string breaks the call. The array order must follow
        ' the parameter list, because RPC parameters are serialized by position.
        Dim results() As Object = Me.Invoke("getGroupById", New Object() {CLng(groupId), checkAccess})
        ' The first element of the result array is the return part. If the server returns nil,
        ' this yields Nothing rather than an empty string.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' The external id is sent as text exactly as given. hostId is an Object that the body narrows
    ''' to Long, following the same CLng rules as the id arguments of the other methods.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getGroupByExternalGroupId(ByVal extGroupId As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getGroupByExternalGroupIdReturn")> String Implements IUserControllerEJBBeanService.getGroupByExternalGroupId
        ' CLng runs while the argument array is built, before Invoke. A non-numeric hostId such as
        ' "abc" therefore throws InvalidCastException with no request sent. Likewise, "7" goes out
        ' as the Long 7, and 3.5 rounds to even and goes out as 4.
        Dim results() As Object = Me.Invoke("getGroupByExternalGroupId", New Object() {extGroupId, CLng(hostId), checkAccess})
        ' Invoke blocks until the reply arrives. A SOAP fault surfaces as SoapException and a
        ' transport failure as WebException, so this line runs only after a successful exchange.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' This is the only group lookup whose arguments are all strongly typed, so no conversion can
    ''' fail on the client. Both names are sent as given, and a Nothing string is serialized by the
    ''' framework rather than rejected here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getGroupByName(ByVal hostName As String, ByVal groupName As String, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getGroupByNameReturn")> String Implements IUserControllerEJBBeanService.getGroupByName
        ' The host name comes before the group name in both the signature and the array. Swapping
        ' the two here would send each value under the other's parameter position.
        Dim results() As Object = Me.Invoke("getGroupByName", New Object() {hostName, groupName, checkAccess})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' The group list takes five parts, and groupType is the fifth. The user list takes the same
    ''' leading four without groupType, so code shared between the two list calls must not pass this
    ''' extra argument to the user list.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getGroupList(ByVal fromIRM As Boolean, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer, ByVal groupType As Integer) As <System.Xml.Serialization.SoapElementAttribute("getGroupListReturn")> String Implements IUserControllerEJBBeanService.getGroupList
        ' The paging values blockStart and blockSize and the groupType code are passed through
        ' unchanged. Their meaning and valid ranges are decided by the server.
        Dim results() As Object = Me.Invoke("getGroupList", New Object() {fromIRM, filter, blockStart, blockSize, groupType})
        ' The whole list comes back as one string. Any splitting or parsing of it is left to the
        ' caller.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' userId is the only argument and the only one that is converted. For example, Nothing becomes
    ''' 0 under CLng and is sent as 0 rather than being omitted.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getGroupListByUserId(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object) As <System.Xml.Serialization.SoapElementAttribute("getGroupListByUserIdReturn")> String Implements IUserControllerEJBBeanService.getGroupListByUserId
        ' The single-element array matches the operation's single parameter. Adding a parameter to
        ' the signature requires adding it here in the same position.
        Dim results() As Object = Me.Invoke("getGroupListByUserId", New Object() {CLng(userId)})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' This is the user counterpart of getGroupById, with the same argument order and the same CLng
    ''' conversion of the id.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getUserById(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getUserByIdReturn")> String Implements IUserControllerEJBBeanService.getUserById
        ' The checkAccess flag is passed through unchanged after the converted id.
        Dim results() As Object = Me.Invoke("getUserById", New Object() {CLng(userId), checkAccess})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' This mirrors getGroupByExternalGroupId for users: a text external id, then a host id
    ''' narrowed with CLng, then the access flag.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getUserByExternalUserId(ByVal extUserId As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getUserByExternalUserIdReturn")> String Implements IUserControllerEJBBeanService.getUserByExternalUserId
        ' As in the group version, a hostId that CLng rejects throws before any request is sent.
        Dim results() As Object = Me.Invoke("getUserByExternalUserId", New Object() {extUserId, CLng(hostId), checkAccess})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Every argument is typed, so this call does no client-side conversion before serialization.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getUserByName(ByVal hostName As String, ByVal userName As String, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getUserByNameReturn")> String Implements IUserControllerEJBBeanService.getUserByName
        ' The host name comes first and the user name second, matching the signature's order.
        Dim results() As Object = Me.Invoke("getUserByName", New Object() {hostName, userName, checkAccess})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' This is the only operation sent with no parameters. The id header, the URL and the operation
    ''' name are the only per-call data the request carries.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getUserId() As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getUserIdReturn")> Object Implements IUserControllerEJBBeanService.getUserId
        ' An array with upper bound -1 is empty, so the request carries no parameters, only
        ' the operation element.
        Dim results() As Object = Me.Invoke("getUserId", New Object(-1) {})
        ' The return is left untyped because the reply's declared type decides what the
        ' serializer produces. The IDispatch marshaling applies only when this is called
        ' through COM.
        Return results(0)
    End Function

    ''' <summary>
    ''' These parameters match getGroupList minus groupType, and they are serialized in this same
    ''' order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getUserList(ByVal fromIRM As Boolean, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getUserListReturn")> String Implements IUserControllerEJBBeanService.getUserList
        ' blockStart and blockSize are already Integers, so they go out as typed with no CLng
        ' step.
        Dim results() As Object = Me.Invoke("getUserList", New Object() {fromIRM, filter, blockStart, blockSize})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Only the group id is an Object here. The filter and paging values are typed and go out as
    ''' given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getUserListByGroupId(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal groupId As Object, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getUserListByGroupIdReturn")> String Implements IUserControllerEJBBeanService.getUserListByGroupId
        ' CLng applies only to groupId. The remaining three values follow it in signature order.
        Dim results() As Object = Me.Invoke("getUserListByGroupId", New Object() {CLng(groupId), filter, blockStart, blockSize})
        Return CType(results(0), String)
    End Function
End Class

''' <summary>
''' The members the user proxy implements, with the class's signatures less its MarshalAs marks.
''' </summary>
Public Interface IUserControllerEJBBeanService

    ''' <summary>
    ''' Through this interface, groupId stays an Object, so callers learn of a non-numeric value
    ''' only when the implementation's CLng throws.
    ''' </summary>
    Function getGroupById(ByVal groupId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getGroupByIdReturn")> String

    ''' <summary>
    ''' hostId is declared as an Object here as well. Its conversion to Long happens only inside the
    ''' implementing class.
    ''' </summary>
    Function getGroupByExternalGroupId(ByVal extGroupId As String, ByVal hostId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getGroupByExternalGroupIdReturn")> String

    Function getGroupByName(ByVal hostName As String, ByVal groupName As String, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getGroupByNameReturn")> String

    Function getGroupList(ByVal fromIRM As Boolean, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer, ByVal groupType As Integer) As <System.Xml.Serialization.SoapElementAttribute("getGroupListReturn")> String

    ''' <summary>
    ''' userId is the operation's sole parameter. An implementer must convert it the same way the
    ''' class does, or the server receives a different type.
    ''' </summary>
    Function getGroupListByUserId(ByVal userId As Object) As <System.Xml.Serialization.SoapElementAttribute("getGroupListByUserIdReturn")> String

    Function getUserById(ByVal userId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getUserByIdReturn")> String

    Function getUserByExternalUserId(ByVal extUserId As String, ByVal hostId As Object, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getUserByExternalUserIdReturn")> String

    Function getUserByName(ByVal hostName As String, ByVal userName As String, ByVal checkAccess As Boolean) As <System.Xml.Serialization.SoapElementAttribute("getUserByNameReturn")> String

    ''' <summary>
    ''' Through this interface, the untyped return passes on whatever the serializer produced.
    ''' Callers must check the type at run time before using it.
    ''' </summary>
    Function getUserId() As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getUserIdReturn")> Object

    ''' <summary>
    ''' This member has one fewer parameter than getGroupList. Callers switching between the two
    ''' must drop groupType.
    ''' </summary>
    Function getUserList(ByVal fromIRM As Boolean, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getUserListReturn")> String

    ''' <summary>
    ''' The order here matches the class: the group id first, then filter, blockStart and blockSize.
    ''' </summary>
    Function getUserListByGroupId(ByVal groupId As Object, ByVal filter As String, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getUserListByGroupIdReturn")> String
End Interface
