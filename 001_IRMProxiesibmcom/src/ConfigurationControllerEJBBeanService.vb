' Client proxy that reaches a configuration web service through SOAP RPC calls. Each public method
' does the same thing: it puts its arguments into an Object array in parameter order, hands the
' array and the operation name to the inherited Invoke, and casts the first element of the
' returned array to the declared result type. The public id field is shared by every call, because
' each method's SoapHeader attribute names it as an inbound header, so it should be set before the
' first call. Id-like parameters are accepted as Object and converted to Long before sending. The
' interface at the end lists the same operations so callers can work through it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' DebuggerStepThrough makes the debugger step over these methods, and DesignerCategory("code")
''' makes Visual Studio open the class as code rather than in a designer. The binding name and
''' namespace identify the SOAP binding that the operations below belong to.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ConfigurationControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class ConfigurationControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IConfigurationControllerEJBBeanService

    ''' <summary>
    ''' This is the header sent with each call. The SoapHeader attributes name this field with
    ''' direction In, so whatever it holds when a method runs goes out with the request, and the
    ''' reply never writes back into it.
    ''' </summary>
    Public id As IRMHeader

    Public Sub New()
        MyBase.New()
        ' The default endpoint is on the local machine. Assign Url after construction to reach
        ' another host, since every Invoke uses the value current at call time.
        Me.Url = "http://localhost:9080/IRMWebServices/services/ConfigurationControllerEJBBean"
    End Sub

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getHostIDByHostName( _
                ByVal hostName As String) _
                As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getHostIDByHostNameReturn")> Object Implements IConfigurationControllerEJBBeanService.getHostIDByHostName
        ' Invoke matches the array to the method's parameters by position, so the array order must
        ' follow the parameter list. A fault from the server is thrown here as a SoapException.
        Dim results() As Object = Me.Invoke("getHostIDByHostName", New Object() {hostName})

        ' CType converts the first reply element to Long, which is then boxed because the declared
        ' result is Object. A Nothing element becomes 0.
        Return CType(results(0), Long)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getHostList() As <System.Xml.Serialization.SoapElementAttribute("getHostListReturn")> String Implements IConfigurationControllerEJBBeanService.getHostList
        ' New Object(-1) {} is an empty array, so the request carries no parameters.
        Dim results() As Object = Me.Invoke("getHostList", New Object(-1) {})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getHostByID( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostID As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getHostByIDReturn")> String Implements IConfigurationControllerEJBBeanService.getHostByID
        ' hostID comes in as Object and is marked BStr for COM callers, then CType turns it into a
        ' Long before the request is built. A string such as "42" becomes 42, while a non-numeric
        ' string throws InvalidCastException and nothing is sent.
        Dim results() As Object = Me.Invoke("getHostByID", New Object() {CType(hostID, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getEngineConfigValue( _
                ByVal key As String, _
                ByVal type As Integer) _
                As <System.Xml.Serialization.SoapElementAttribute("getEngineConfigValueReturn")> String Implements IConfigurationControllerEJBBeanService.getEngineConfigValue
        ' key is sent as a String and type as a plain Integer, in that order, with no checks here.
        Dim results() As Object = Me.Invoke("getEngineConfigValue", New Object() {key, type})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getEngineConfigValueList() As <System.Xml.Serialization.SoapElementAttribute("getEngineConfigValueListReturn")> String Implements IConfigurationControllerEJBBeanService.getEngineConfigValueList
        Dim results() As Object = Me.Invoke("getEngineConfigValueList", New Object(-1) {})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getUserConfigListByUser( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userID As Object, _
                ByVal pattern As String) _
                As <System.Xml.Serialization.SoapElementAttribute("getUserConfigListByUserReturn")> String Implements IConfigurationControllerEJBBeanService.getUserConfigListByUser
        ' userID is converted to Long as in getHostByID, and pattern is passed through unchanged.
        Dim results() As Object = Me.Invoke("getUserConfigListByUser", New Object() {CType(userID, Long), pattern})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getUserConfigValue( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userID As Object, _
                ByVal key As String) _
                As <System.Xml.Serialization.SoapElementAttribute("getUserConfigValueReturn")> String Implements IConfigurationControllerEJBBeanService.getUserConfigValue
        Dim results() As Object = Me.Invoke("getUserConfigValue", New Object() {CType(userID, Long), key})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getEffectiveUserConfigValue( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userID As Object, _
                ByVal key As String) _
                As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserConfigValueReturn")> String Implements IConfigurationControllerEJBBeanService.getEffectiveUserConfigValue
        ' Takes the same arguments and conversion as getUserConfigValue. Only the operation name
        ' sent to the service differs.
        Dim results() As Object = Me.Invoke("getEffectiveUserConfigValue", New Object() {CType(userID, Long), key})

        Return CType(results(0), String)
    End Function
End Class

''' <summary>
''' The members the configuration proxy implements, so callers can hold the proxy through this
''' interface. Parameters here lack the class's MarshalAs marks.
''' </summary>
Public Interface IConfigurationControllerEJBBeanService

    ''' <summary>
    ''' The interface keeps the Object result with its IDispatch mark. The class returns a boxed
    ''' Long through that result.
    ''' </summary>
    Function getHostIDByHostName(ByVal hostName As String) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("getHostIDByHostNameReturn")> Object

    Function getHostList() As <System.Xml.Serialization.SoapElementAttribute("getHostListReturn")> String

    Function getHostByID(ByVal hostID As Object) As <System.Xml.Serialization.SoapElementAttribute("getHostByIDReturn")> String

    Function getEngineConfigValue(ByVal key As String, ByVal type As Integer) As <System.Xml.Serialization.SoapElementAttribute("getEngineConfigValueReturn")> String

    Function getEngineConfigValueList() As <System.Xml.Serialization.SoapElementAttribute("getEngineConfigValueListReturn")> String

    Function getUserConfigListByUser(ByVal userID As Object, ByVal pattern As String) As <System.Xml.Serialization.SoapElementAttribute("getUserConfigListByUserReturn")> String

    Function getUserConfigValue(ByVal userID As Object, ByVal key As String) As <System.Xml.Serialization.SoapElementAttribute("getUserConfigValueReturn")> String

    Function getEffectiveUserConfigValue(ByVal userID As Object, ByVal key As String) As <System.Xml.Serialization.SoapElementAttribute("getEffectiveUserConfigValueReturn")> String
End Interface
