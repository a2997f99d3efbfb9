' Client proxy for a definitions web service, reached by SOAP RPC calls through the inherited
' Invoke. Every method takes the same path: arguments go into an Object array in parameter order,
' Invoke sends them under the operation name, and the first element of the reply is cast to
' String. The public id field is attached as a SOAP header to each call, so it needs a value
' before calls are made. The two list methods send no parameters. The by-id methods accept any
' value that CType can convert to Long.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' These attributes name the SOAP binding and its namespace. They also keep the debugger from
''' stepping into the generated call code.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="DefinitionControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class DefinitionControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IDefinitionControllerEJBBeanService

    ''' <summary>
    ''' This is the header object sent on every call, as named by each method's SoapHeader attribute
    ''' with direction In. Its value at call time is what goes out.
    ''' </summary>
    Public id As IRMHeader

    Public Sub New()
        MyBase.New()
        ' The default endpoint is on localhost. Callers set Url afterwards to target another
        ' server.
        Me.Url = "http://localhost:9080/IRMWebServices/services/DefinitionControllerEJBBean"
    End Sub

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getAttributeDefinitionList() As <System.Xml.Serialization.SoapElementAttribute("getAttributeDefinitionListReturn")> String Implements IDefinitionControllerEJBBeanService.getAttributeDefinitionList
        ' The empty array means the operation is sent with no parameters.
        Dim results() As Object = Me.Invoke("getAttributeDefinitionList", New Object(-1) {})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getAttributeDefinitionByID( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal attributeDefID As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getAttributeDefinitionByIDReturn")> String Implements IDefinitionControllerEJBBeanService.getAttributeDefinitionByID
        ' attributeDefID is converted with CType before the array is built. A value that cannot
        ' become a Long fails locally with InvalidCastException, and the service receives the
        ' Long, not the original Object.
        Dim results() As Object = Me.Invoke( _
                            "getAttributeDefinitionByID", New Object() {CType(attributeDefID, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getAttributeDefinitionByCompDefID( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal compDefDefID As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getAttributeDefinitionByCompDefIDReturn")> String Implements IDefinitionControllerEJBBeanService.getAttributeDefinitionByCompDefID
        ' This uses the same conversion for compDefDefID. In RPC style the parameter name becomes
        ' the element name in the request, so renaming this parameter changes what the service
        ' receives.
        Dim results() As Object = Me.Invoke( _
                            "getAttributeDefinitionByCompDefID", New Object() {CType(compDefDefID, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getComponentDefinitionById( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanCompDefId As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getComponentDefinitionByIdReturn")> String Implements IDefinitionControllerEJBBeanService.getComponentDefinitionById
        ' filePlanCompDefId is converted to Long like the other by-id lookups. The reply is a
        ' String.
        Dim results() As Object = Me.Invoke("getComponentDefinitionById", New Object() {CType(filePlanCompDefId, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getComponentDefinitionList() As <System.Xml.Serialization.SoapElementAttribute("getComponentDefinitionListReturn")> String Implements IDefinitionControllerEJBBeanService.getComponentDefinitionList
        Dim results() As Object = Me.Invoke("getComponentDefinitionList", New Object(-1) {})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getComponentDefinitionByName( _
                ByVal definitionName As String) _
                As <System.Xml.Serialization.SoapElementAttribute("getComponentDefinitionByNameReturn")> String Implements IDefinitionControllerEJBBeanService.getComponentDefinitionByName
        ' definitionName goes into the array unchanged, with no conversion or check.
        Dim results() As Object = Me.Invoke("getComponentDefinitionByName", New Object() {definitionName})

        ' A Nothing reply element stays Nothing after CType to String, so callers can receive
        ' Nothing as well as text.
        Return CType(results(0), String)
    End Function
End Class

''' <summary>
''' The members the definition proxy implements, with the class's signatures less its MarshalAs
''' marks.
''' </summary>
Public Interface IDefinitionControllerEJBBeanService

    ''' <summary>
    ''' The interface mirrors the proxy's six operations, with Object kept for the id parameters.
    ''' </summary>
    Function getAttributeDefinitionList() As <System.Xml.Serialization.SoapElementAttribute("getAttributeDefinitionListReturn")> String

    Function getAttributeDefinitionByID(ByVal attributeDefID As Object) As <System.Xml.Serialization.SoapElementAttribute("getAttributeDefinitionByIDReturn")> String

    Function getAttributeDefinitionByCompDefID(ByVal compDefDefID As Object) As <System.Xml.Serialization.SoapElementAttribute("getAttributeDefinitionByCompDefIDReturn")> String

    Function getComponentDefinitionById(ByVal filePlanCompDefId As Object) As <System.Xml.Serialization.SoapElementAttribute("getComponentDefinitionByIdReturn")> String

    Function getComponentDefinitionList() As <System.Xml.Serialization.SoapElementAttribute("getComponentDefinitionListReturn")> String

    Function getComponentDefinitionByName(ByVal definitionName As String) As <System.Xml.Serialization.SoapElementAttribute("getComponentDefinitionByNameReturn")> String
End Interface
