' Client proxy for a login service over SOAP. Each method sends its arguments through the
' inherited Invoke under the operation's name and returns the first reply element as a string.
' Unlike the lifecycle proxy, it declares no header field and no SoapHeader marks, so these calls
' carry no header. The interface lists the same four operations for callers coding against it.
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
 System.Web.Services.WebServiceBindingAttribute(Name:="LoginManagerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class LoginManagerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements ILoginManagerEJBBeanService

    ''' <summary>
    ''' Sets the default endpoint. Assign Url afterwards to reach another server, since Invoke posts
    ''' to the current value.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = "http://devhost.example:9080/IRMWebServices/services/LoginManagerEJBBean"
    End Sub

    ''' <summary>
    ''' Takes no arguments, so it sends a zero-length array, and the reply string is returned
    ''' unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getDataSourceList() As <System.Xml.Serialization.SoapElementAttribute("getDataSourceListReturn")> String Implements ILoginManagerEJBBeanService.getDataSourceList
        Dim results() As Object = Me.Invoke("getDataSourceList", New Object(-1) {})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function integrationLogin(ByVal username As String, ByVal password As String, ByVal datasource As String, ByVal host As String, ByVal languageCode As String) As <System.Xml.Serialization.SoapElementAttribute("integrationLoginReturn")> String Implements ILoginManagerEJBBeanService.integrationLogin
        ' The five arguments are sent positionally in this order, which must match the server
        ' operation's parameter order. Swapping two strings would still compile and serialize,
        ' just with the wrong meaning.
        Dim results() As Object = Me.Invoke("integrationLogin", New Object() {username, password, datasource, host, languageCode})
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' If hostId is Nothing, CLng yields 0. Non-numeric text throws InvalidCastException and an
    ''' out-of-range value throws OverflowException, in both cases before the request is built.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function integrationHostLogin(ByVal extUserId As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object, ByVal password As String, ByVal database As String, ByVal groupListXML As String, ByVal languageCode As String) As <System.Xml.Serialization.SoapElementAttribute("integrationHostLoginReturn")> String Implements ILoginManagerEJBBeanService.integrationHostLogin
        ' hostId is marshalled as a BSTR for COM callers and converted to Long before sending.
        Dim results() As Object = Me.Invoke("integrationHostLogin", New Object() {extUserId, CLng(hostId), password, database, groupListXML, languageCode})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function integrationHostLoginByName(ByVal extUserId As String, ByVal hostName As String, ByVal password As String, ByVal database As String, ByVal groupListXML As String, ByVal languageCode As String) As <System.Xml.Serialization.SoapElementAttribute("integrationHostLoginByNameReturn")> String Implements ILoginManagerEJBBeanService.integrationHostLoginByName
        ' Same six-argument shape as the host-id login, but the host goes as its name string, so
        ' no client-side conversion can fail.
        Dim results() As Object = Me.Invoke("integrationHostLoginByName", New Object() {extUserId, hostName, password, database, groupListXML, languageCode})
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' The login operations. Each login returns the client controller's service id as text.
''' </summary>
Public Interface ILoginManagerEJBBeanService

    Function getDataSourceList() As <System.Xml.Serialization.SoapElementAttribute("getDataSourceListReturn")> String

    Function integrationLogin(ByVal username As String, ByVal password As String, ByVal datasource As String, ByVal host As String, ByVal languageCode As String) As <System.Xml.Serialization.SoapElementAttribute("integrationLoginReturn")> String

    ''' <summary>
    ''' hostId is Object here without the MarshalAs mark, and the class performs the Long
    ''' conversion.
    ''' </summary>
    Function integrationHostLogin(ByVal extUserId As String, ByVal hostId As Object, ByVal password As String, ByVal database As String, ByVal groupListXML As String, ByVal languageCode As String) As <System.Xml.Serialization.SoapElementAttribute("integrationHostLoginReturn")> String

    Function integrationHostLoginByName(ByVal extUserId As String, ByVal hostName As String, ByVal password As String, ByVal database As String, ByVal groupListXML As String, ByVal languageCode As String) As <System.Xml.Serialization.SoapElementAttribute("integrationHostLoginByNameReturn")> String
End Interface
