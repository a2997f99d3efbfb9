Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization



''' <summary>
''' Client proxy for the client-controller binding. It keeps its own Url and its own id header,
''' separate from the component-design proxy. A session header obtained through one proxy must
''' be assigned to the other before that proxy can send it.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ClientControllerEJBBeanSoapBinding", Namespace:="http://ibm.com"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ClientControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IClientControllerEJBBeanService
    
    ''' <summary>
    ''' The string "id" in each SoapHeaderAttribute names this field, so it must keep this name.
    ''' With the InOut direction, every call, logout included, replaces this field with the
    ''' header the server returns.
    ''' </summary>
    Public id As IRMHeader
    
    ''' <summary>
    ''' id is not set here, so it stays Nothing until code assigns a header. The getters send
    ''' whatever id holds at call time, so any call made while it is still Nothing carries no
    ''' session value.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' The default endpoint names a different host than the component-design proxy's
        ' default. Set Url for the actual deployment before calling.
        Me.Url = "http://recordserver.example:9080/IRMWebServices/services/ClientControllerEJBBean"
    End Sub
    
    ''' <summary>
    ''' logout has no Implements clause, so it cannot be reached through
    ''' IClientControllerEJBBeanService; call it on the class. No return part is read, but the
    ''' header is still sent and replaced.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Sub logout()
        ' An empty argument array, since the operation takes no parameters.
        Me.Invoke("logout", New Object(-1) {})
    End Sub
    
    ''' <summary>
    ''' Each AsString method takes no parameters and returns the server's description of one
    ''' controller as text. The text is passed on unparsed, and a nil return gives Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getQueryControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getQueryControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getQueryControllerAsString
        ' Only the first return part is read; the RPC response carries just one.
        Dim results() As Object = Me.Invoke("getQueryControllerAsString", New Object(-1) {})
        ' Invoke throws a SoapException when the server answers with a fault and a WebException
        ' when transport fails, so this cast runs only on a normal reply. A return part that is
        ' not a String would make CType throw InvalidCastException.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' These two attributes appear in the opposite order from the previous getter. Attribute order
    ''' has no effect, and every getter carries the same pair with the same arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getNavigationControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getNavigationControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getNavigationControllerAsString
        ' Invoke runs synchronously. It writes the id header and an RPC body element named by this
        ' string, waits for the reply, copies the returned header into id, and puts the return
        ' parts into results.
        Dim results() As Object = Me.Invoke("getNavigationControllerAsString", New Object(-1) {})
        ' By the time this line runs, id already holds the header from this response. A caller
        ' that hands the session to the other proxy should therefore read id after the call, not
        ' before it.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' If any getter lost its SoapHeaderAttribute, that call would send no id header and would
    ''' leave id unchanged, while the other getters kept sending it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getFilePlanComponentContentControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentContentControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getFilePlanComponentContentControllerAsString
        ' The method name and the SoapElementAttribute return name must both match the
        ' server's operation, or the call or the result mapping fails.
        Dim results() As Object = Me.Invoke("getFilePlanComponentContentControllerAsString", New Object(-1) {})
        ' CType leaves a Nothing result as Nothing rather than turning it into an empty string, so
        ' callers test for Nothing before using the text.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' RequestNamespace and ResponseNamespace qualify the request and response wrapper elements. A
    ''' reply whose element uses a different namespace will not deserialize into results.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getLifeCycleDesignControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getLifeCycleDesignControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getLifeCycleDesignControllerAsString
        ' No ResponseElementName is given, so the reply element is expected to be the method name
        ' plus Response, which here is getLifeCycleDesignControllerAsStringResponse.
        Dim results() As Object = Me.Invoke("getLifeCycleDesignControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' SoapRpcMethodAttribute selects RPC style. Each body is one wrapper element named after the
    ''' operation, holding the parameters going out or the return part coming back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getUserControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getUserControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getUserControllerAsString
        Dim results() As Object = Me.Invoke("getUserControllerAsString", New Object(-1) {})
        ' The text is returned exactly as received, with no caching, so every getter call costs
        ' one network round trip.
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getToolsControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getToolsControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getToolsControllerAsString
        Dim results() As Object = Me.Invoke("getToolsControllerAsString", New Object(-1) {})
        ' results has one entry per return part. A reply with no return part would make results(0)
        ' throw IndexOutOfRangeException instead of returning Nothing.
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getFilePlanComponentControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getFilePlanComponentControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getFilePlanComponentControllerAsString
        ' This operation name differs from getFilePlanComponentContentControllerAsString only by
        ' Content. The two reach separate server operations, so mixing them up returns a different
        ' controller's description.
        Dim results() As Object = Me.Invoke("getFilePlanComponentControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getRecordsOperationsControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getRecordsOperationsControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getRecordsOperationsControllerAsString
        Dim results() As Object = Me.Invoke("getRecordsOperationsControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getDefinitionControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getDefinitionControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getDefinitionControllerAsString
        ' New Object(-1) {} declares an upper bound of -1, and since a VB bound is the last index,
        ' the length is -1 + 1 = 0, which is the no-argument array Invoke expects.
        Dim results() As Object = Me.Invoke("getDefinitionControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getFilePlanDesignControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getFilePlanDesignControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getFilePlanDesignControllerAsString
        Dim results() As Object = Me.Invoke("getFilePlanDesignControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getConfigurationControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getConfigurationControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getConfigurationControllerAsString
        Dim results() As Object = Me.Invoke("getConfigurationControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getComponentDesignControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getComponentDesignControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getComponentDesignControllerAsString
        Dim results() As Object = Me.Invoke("getComponentDesignControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getSecurityControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getSecurityControllerAsString
        ' getSecurityControllerAsString is a prefix of getSecurityManagementControllerAsString. A
        ' text search or rename on the shorter name also matches the longer one, even though they
        ' are separate operations.
        Dim results() As Object = Me.Invoke("getSecurityControllerAsString", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getSecurityManagementControllerAsString() As <System.Xml.Serialization.SoapElementAttribute("getSecurityManagementControllerAsStringReturn")> String Implements IClientControllerEJBBeanService.getSecurityManagementControllerAsString
        Dim results() As Object = Me.Invoke("getSecurityManagementControllerAsString", New Object(-1) {})
        ' Like every getter, this leaves in id the header the next call on this instance will
        ' send, so successive calls on one proxy chain their session through that field.
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' Mirrors the class's fourteen getters. logout is absent, so code holding only this interface
''' cannot end the session.
''' </summary>
Public Interface IClientControllerEJBBeanService
    
    ''' <summary>
    ''' Code holding only this interface cannot read or assign id. The session header must therefore
    ''' be placed on the concrete ClientControllerEJBBeanService before the object is handed out as
    ''' the interface.
    ''' </summary>
    Function getQueryControllerAsString() As String
    
    Function getNavigationControllerAsString() As String
    
    Function getFilePlanComponentContentControllerAsString() As String
    
    Function getLifeCycleDesignControllerAsString() As String
    
    Function getUserControllerAsString() As String
    
    Function getToolsControllerAsString() As String
    
    ''' <summary>
    ''' Any type that implements these functions can be passed where this interface is expected,
    ''' with no endpoint, Url or header involved.
    ''' </summary>
    Function getFilePlanComponentControllerAsString() As String
    
    Function getRecordsOperationsControllerAsString() As String
    
    Function getDefinitionControllerAsString() As String
    
    Function getFilePlanDesignControllerAsString() As String
    
    Function getConfigurationControllerAsString() As String
    
    Function getComponentDesignControllerAsString() As String
    
    Function getSecurityControllerAsString() As String
    
    ''' <summary>
    ''' Each member here must be matched by an Implements clause on the class, or the class fails to
    ''' compile. logout would need such a member and clause to become reachable through the
    ''' interface.
    ''' </summary>
    Function getSecurityManagementControllerAsString() As String
End Interface
