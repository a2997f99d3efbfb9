' Wraps a remote SOAP service as a client proxy. Each public method packs its arguments into an
' object array and passes it, with the operation's name, to the inherited Invoke. It then returns
' the first element of the reply, cast to the declared type. The public id field is the only
' shared state: every method's SoapHeader mark names it, so the IRMHeader held there goes out as a
' header on each request and should be set before the first call. Identifiers arrive as Object,
' marshalled as BSTR for COM callers, and are converted to Long before sending.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' DebuggerStepThrough makes the debugger step over these members, and DesignerCategory code keeps
''' the class out of the component designer. The binding name and namespace tie the methods to the
''' service's SOAP binding, while SoapHttpClientProtocol supplies Url, Invoke and the HTTP and SOAP
''' plumbing.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="LifeCycleDesignControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class LifeCycleDesignControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements ILifeCycleDesignControllerEJBBeanService

    ''' <summary>
    ''' Header sent with every call in this class. The SoapHeader marks refer to it by the name id,
    ''' so renaming the field without updating each mark breaks the proxy. As a public instance
    ''' field it is shared by all calls made through one instance, so callers needing different
    ''' headers at the same time need separate instances.
    ''' </summary>
    Public id As IRMHeader

    ''' <summary>
    ''' Sets the default endpoint. Each Invoke posts to whatever Url holds at that moment, so
    ''' callers targeting another server assign Url after construction and before the first call.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = "http://localhost:9080/IRMWebServices/services/LifeCycleDesignControllerEJBBean"
    End Sub

    ''' <summary>
    ''' As on every operation here, the RPC mark serializes arguments in SOAP RPC encoding under the
    ''' given request and response namespaces. The header mark sends the id field inbound only, so
    ''' no header the server returns is read back into it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleManagementCodeList(ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodeListReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleManagementCodeList
        ' Invoke looks this method's metadata up by the name string, so the string must match the
        ' VB method name exactly. blockStart and blockSize go out unchanged as two integers, and a
        ' server fault surfaces as a SoapException rather than a return value.
        Dim results() As Object = Me.Invoke("getLifeCycleManagementCodeList", New Object() {blockStart, blockSize})
        ' The reply array holds the single return element named in the SoapElement mark. Under
        ' Option Strict Off this CType is a run-time cast, so a null reply comes back as Nothing.
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleManagementCodeByName(ByVal lifeCycleManagementCodeName As String) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodeByNameReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleManagementCodeByName
        ' The name goes out as a plain string argument with no conversion, unlike the id-based
        ' calls below.
        Dim results() As Object = Me.Invoke("getLifeCycleManagementCodeByName", New Object() {lifeCycleManagementCodeName})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleManagementCodePhaseForId(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCycleCodePhaseID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodePhaseForIdReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleManagementCodePhaseForId
        ' Under Option Strict Off the CType to Long runs at run time. A COM caller's BSTR "42"
        ' becomes 42 and Nothing becomes 0. Text that is not a number throws InvalidCastException,
        ' and a value beyond the Long range throws OverflowException, both before any request is
        ' sent.
        Dim results() As Object = Me.Invoke("getLifeCycleManagementCodePhaseForId", New Object() {CType(lifeCycleCodePhaseID,Long)})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleManagementCodePhaseList(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCycleCodeID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodePhaseListReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleManagementCodePhaseList
        ' Same conversion as the phase lookup, so the server always receives a numeric code id
        ' even when the COM caller passed a string.
        Dim results() As Object = Me.Invoke("getLifeCycleManagementCodePhaseList", New Object() {CType(lifeCycleCodeID,Long)})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub updateLifeCycleManagementCodePhase(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCycleCodePhaseID As Object, ByVal lifeCyclePhaseXML As String) Implements ILifeCycleDesignControllerEJBBeanService.updateLifeCycleManagementCodePhase
        ' A Sub, so Invoke's result array is discarded and success means only that no exception
        ' was thrown. The phase XML is sent as an ordinary string argument without any checking
        ' here.
        Me.Invoke("updateLifeCycleManagementCodePhase", New Object() {CType(lifeCycleCodePhaseID,Long), lifeCyclePhaseXML})
    End Sub

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Sub addComponentToLifeCycleSuspension(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCycleSuspensionID As Object, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentID As Object) Implements ILifeCycleDesignControllerEJBBeanService.addComponentToLifeCycleSuspension
        ' Both identifiers are converted while the argument array is built, suspension first, then
        ' component. A bad value in either throws before the request is posted, so no partial call
        ' reaches the server.
        Me.Invoke("addComponentToLifeCycleSuspension", New Object() {CType(lifeCycleSuspensionID,Long), CType(filePlanComponentID,Long)})
    End Sub

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function addLifeCycleSuspension(ByVal lifeCycleSuspensionXML As String) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addLifeCycleSuspensionReturn")> Object Implements ILifeCycleDesignControllerEJBBeanService.addLifeCycleSuspension
        ' The return type is Object marshalled as IDispatch for COM, but the value built here is
        ' the reply's first element converted to Long and boxed. For example, a reply of 17 comes
        ' back as a boxed Long 17, and a reply that cannot convert throws here after the server
        ' has already acted.
        Dim results() As Object = Me.Invoke("addLifeCycleSuspension", New Object() {lifeCycleSuspensionXML})
        Return CType(results(0),Long)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getComponentListForLifeCycleSuspension(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCycleSuspensionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getComponentListForLifeCycleSuspensionReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getComponentListForLifeCycleSuspension
        ' The suspension id is converted to Long as in the other id-based calls, and the component
        ' list comes back as the reply's single string.
        Dim results() As Object = Me.Invoke("getComponentListForLifeCycleSuspension", New Object() {CType(lifeCycleSuspensionID,Long)})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleSuspensionById(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCycleSuspensionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionByIdReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleSuspensionById
        ' Same id conversion and string return as the component-list call; only the operation name
        ' differs.
        Dim results() As Object = Me.Invoke("getLifeCycleSuspensionById", New Object() {CType(lifeCycleSuspensionID,Long)})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleSuspensionByName(ByVal lifeCycleSuspensionName As String) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionByNameReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleSuspensionByName
        ' Lookup by name sends the string unchanged, so matching rules for the name are whatever
        ' the server applies.
        Dim results() As Object = Me.Invoke("getLifeCycleSuspensionByName", New Object() {lifeCycleSuspensionName})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleSuspensionList() As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionListReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleSuspensionList
        ' New Object(-1) {} is a zero-length array, which is how an operation with no arguments is
        ' called through Invoke.
        Dim results() As Object = Me.Invoke("getLifeCycleSuspensionList", New Object(-1) {})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getDisposalAuthorityList() As <System.Xml.Serialization.SoapElementAttribute("getDisposalAuthorityListReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getDisposalAuthorityList
        ' Also a no-argument call. The id header is still sent because this method carries the
        ' same header mark as the rest.
        Dim results() As Object = Me.Invoke("getDisposalAuthorityList", New Object(-1) {})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleSuspensionListForComponentId(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanComponentID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionListForComponentIdReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCycleSuspensionListForComponentId
        ' The component id is converted to Long before sending, with the same failure cases as the
        ' other id conversions.
        Dim results() As Object = Me.Invoke("getLifeCycleSuspensionListForComponentId", New Object() {CType(filePlanComponentID,Long)})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCyclePhaseDefinitionByName(ByVal lifeCyclePhaseDefName As String) As <System.Xml.Serialization.SoapElementAttribute("getLifeCyclePhaseDefinitionByNameReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCyclePhaseDefinitionByName
        ' The phase definition name is passed through as is, and the reply string is returned
        ' unchanged.
        Dim results() As Object = Me.Invoke("getLifeCyclePhaseDefinitionByName", New Object() {lifeCyclePhaseDefName})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCyclePhaseDefinitionById(<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal lifeCyclePhaseDefinitionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCyclePhaseDefinitionByIdReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCyclePhaseDefinitionById
        ' The phase definition id goes through the run-time Long conversion, so a non-numeric COM
        ' string fails on the client side.
        Dim results() As Object = Me.Invoke("getLifeCyclePhaseDefinitionById", New Object() {CType(lifeCyclePhaseDefinitionID,Long)})
        Return CType(results(0),String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.In),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCyclePhaseDefinitionList(ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getLifeCyclePhaseDefinitionListReturn")> String Implements ILifeCycleDesignControllerEJBBeanService.getLifeCyclePhaseDefinitionList
        ' Paged like the management code list: both block values go out as integers without range
        ' checks here, so negative or zero sizes reach the server unchanged.
        Dim results() As Object = Me.Invoke("getLifeCyclePhaseDefinitionList", New Object() {blockStart, blockSize})
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' The members the lifecycle design proxy implements, with the class's signatures less its
''' MarshalAs marks.
''' </summary>
Public Interface ILifeCycleDesignControllerEJBBeanService

    ''' <summary>
    ''' Interface members mirror the class's signatures. Invoke reads serialization details from the
    ''' implementing class's methods by name, so the marks repeated here are not what shapes the
    ''' request.
    ''' </summary>
    Function getLifeCycleManagementCodeList(ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodeListReturn")> String

    Function getLifeCycleManagementCodeByName(ByVal lifeCycleManagementCodeName As String) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodeByNameReturn")> String

    ''' <summary>
    ''' Id parameters are typed Object, so any value can be passed through the interface. The class
    ''' converts it to Long and throws at call time if it cannot.
    ''' </summary>
    Function getLifeCycleManagementCodePhaseForId(ByVal lifeCycleCodePhaseID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodePhaseForIdReturn")> String

    Function getLifeCycleManagementCodePhaseList(ByVal lifeCycleCodeID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleManagementCodePhaseListReturn")> String

    Sub updateLifeCycleManagementCodePhase(ByVal lifeCycleCodePhaseID As Object, ByVal lifeCyclePhaseXML As String)

    ''' <summary>
    ''' Both ids are Object here and are converted by the class in argument order.
    ''' </summary>
    Sub addComponentToLifeCycleSuspension(ByVal lifeCycleSuspensionID As Object, ByVal filePlanComponentID As Object)

    ''' <summary>
    ''' Declared as Object, and the class fills it with a boxed Long, so callers should unbox or
    ''' convert to Long.
    ''' </summary>
    Function addLifeCycleSuspension(ByVal lifeCycleSuspensionXML As String) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addLifeCycleSuspensionReturn")> Object

    Function getComponentListForLifeCycleSuspension(ByVal lifeCycleSuspensionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getComponentListForLifeCycleSuspensionReturn")> String

    Function getLifeCycleSuspensionById(ByVal lifeCycleSuspensionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionByIdReturn")> String

    Function getLifeCycleSuspensionByName(ByVal lifeCycleSuspensionName As String) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionByNameReturn")> String

    Function getLifeCycleSuspensionList() As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionListReturn")> String

    Function getDisposalAuthorityList() As <System.Xml.Serialization.SoapElementAttribute("getDisposalAuthorityListReturn")> String

    Function getLifeCycleSuspensionListForComponentId(ByVal filePlanComponentID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleSuspensionListForComponentIdReturn")> String

    Function getLifeCyclePhaseDefinitionByName(ByVal lifeCyclePhaseDefName As String) As <System.Xml.Serialization.SoapElementAttribute("getLifeCyclePhaseDefinitionByNameReturn")> String

    Function getLifeCyclePhaseDefinitionById(ByVal lifeCyclePhaseDefinitionID As Object) As <System.Xml.Serialization.SoapElementAttribute("getLifeCyclePhaseDefinitionByIdReturn")> String

    ''' <summary>
    ''' Same two paging integers as the management code list.
    ''' </summary>
    Function getLifeCyclePhaseDefinitionList(ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getLifeCyclePhaseDefinitionListReturn")> String
End Interface
