' Wraps a remote SOAP service as a .NET client. Each public function packs its arguments into an
' object array and hands it to the inherited Invoke, which serializes an RPC-encoded request to
' Url and deserializes the reply; the function then casts the first result element to its declared
' return type. The public id header goes out with every call and is read back from the reply, so
' calls made on one instance share it. Object-typed ids are narrowed with CLng before sending. The
' interface at the end mirrors the call signatures for callers that code against an abstraction.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization



''' <summary>
''' DesignerCategory("code") makes Visual Studio open the file as code rather than in a designer.
''' DebuggerStepThrough makes the debugger step over these members. WebServiceBinding names the SOAP
''' binding and namespace that the method attributes below belong to.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ComponentDesignControllerEJBBeanSoapBinding", Namespace:="http://ibm.com"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class ComponentDesignControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IComponentDesignControllerEJBBeanService
    
    ''' <summary>
    ''' Must stay a public field with exactly this name, because each method's
    ''' SoapHeaderAttribute("id") finds it by member name. With InOut direction its value is written
    ''' into the request header and the reply's header is deserialized back into it, so set it
    ''' before the first call and read it after any call.
    ''' </summary>
    Public id As IRMHeader
    
    ''' <summary>
    ''' Url defaults to a local endpoint. Assign Url after construction to target another server,
    ''' since each Invoke posts to whatever Url holds at call time.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = "http://localhost:9080/IRMWebServices/services/ComponentDesignControllerEJBBean"
    End Sub
    
    ''' <summary>
    ''' Unlike the other methods, this one declares an Object return marshalled as IDispatch for COM
    ''' callers, while the body returns a boxed Long. .NET callers must unbox it as Long, e.g.
    ''' CLng(proxy.addPickList("Colors", 1)); a DirectCast to Integer throws.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function addPickList(ByVal name As String, ByVal dataType As Integer) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addPickListReturn")> Object Implements IComponentDesignControllerEJBBeanService.addPickList
        ' Invoke finds this method's SOAP metadata through the name string, so the string must
        ' match the .NET method name exactly. The array elements are serialized by position, so
        ' their order must match the declared parameters. A SOAP fault from the server is thrown
        ' here as a SoapException.
        Dim results() As Object = Me.Invoke("addPickList", New Object() {name, dataType})
        ' CType turns a Nothing element into 0, so a nil return becomes 0L rather than Nothing. A
        ' value that cannot convert to Long throws InvalidCastException, after the call has
        ' already completed on the server.
        Return CType(results(0),Long)
    End Function
    
    ''' <summary>
    ''' Id parameters are typed Object. MarshalAs BStr only affects COM callers; each id is
    ''' converted with CLng before sending, so a String id and an Integer id produce the same
    ''' request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getPickListById(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal pickListId As Object) As <System.Xml.Serialization.SoapElementAttribute("getPickListByIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getPickListById
        ' CLng runs before Invoke, so an id that cannot convert fails locally and no request is
        ' sent. For example, Nothing sends 0, 2.5 sends 2 and 3.5 sends 4 (banker's rounding), and
        ' "abc" throws InvalidCastException.
        Dim results() As Object = Me.Invoke("getPickListById", New Object() {CLng(pickListId)})
        ' CType leaves a Nothing element as Nothing, so callers must check for it before using the
        ' returned string.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' blockStart and blockSize go out unchanged with no range check, so negative or zero values
    ''' reach the server as given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getPickListList(ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getPickListListReturn")> String Implements IComponentDesignControllerEJBBeanService.getPickListList
        Dim results() As Object = Me.Invoke("getPickListList", New Object() {blockStart, blockSize})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' filePlanCompDefID is converted with CLng like the other Object ids.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getEmptyProfile(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal filePlanCompDefID As Object) As <System.Xml.Serialization.SoapElementAttribute("getEmptyProfileReturn")> String Implements IComponentDesignControllerEJBBeanService.getEmptyProfile
        Dim results() As Object = Me.Invoke("getEmptyProfile", New Object() {CLng(filePlanCompDefID)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getProfileImageByName(ByVal definitionName As String, ByVal profileName As String) As <System.Xml.Serialization.SoapElementAttribute("getProfileImageByNameReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileImageByName
        ' Both names are passed as given, with no trimming or null check in this method.
        Dim results() As Object = Me.Invoke("getProfileImageByName", New Object() {definitionName, profileName})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getProfileByName(ByVal definitionName As String, ByVal profileName As String) As <System.Xml.Serialization.SoapElementAttribute("getProfileByNameReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileByName
        Dim results() As Object = Me.Invoke("getProfileByName", New Object() {definitionName, profileName})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getProfileImageById(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal profileId As Object) As <System.Xml.Serialization.SoapElementAttribute("getProfileImageByIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileImageById
        Dim results() As Object = Me.Invoke("getProfileImageById", New Object() {CLng(profileId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getProfileById(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal profileId As Object) As <System.Xml.Serialization.SoapElementAttribute("getProfileByIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileById
        Dim results() As Object = Me.Invoke("getProfileById", New Object() {CLng(profileId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getProfileList() As <System.Xml.Serialization.SoapElementAttribute("getProfileListReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileList
        ' New Object(-1) {} builds a zero-length array, so the request has no parameters but still
        ' carries the id header.
        Dim results() As Object = Me.Invoke("getProfileList", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getProfileListByComponentDefinitionId(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitonId As Object) As <System.Xml.Serialization.SoapElementAttribute("getProfileListByComponentDefinitionIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileListByComponentDefinitionId
        ' In RPC style the request's part names come from the .NET parameter names, so this
        ' parameter's spelling, definitonId, is what goes on the wire. Renaming it changes the
        ' request.
        Dim results() As Object = Me.Invoke("getProfileListByComponentDefinitionId", New Object() {CLng(definitonId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getDefaultByName(ByVal definitionName As String, ByVal defaultName As String) As <System.Xml.Serialization.SoapElementAttribute("getDefaultByNameReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultByName
        ' Shares its signature with getDefaultImageByName. Only the operation name in the Invoke
        ' string tells the two apart, so a copy-pasted name would call the wrong operation without
        ' any compile error.
        Dim results() As Object = Me.Invoke("getDefaultByName", New Object() {definitionName, defaultName})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getDefaultImageByName(ByVal definitionName As String, ByVal defaultName As String) As <System.Xml.Serialization.SoapElementAttribute("getDefaultImageByNameReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultImageByName
        Dim results() As Object = Me.Invoke("getDefaultImageByName", New Object() {definitionName, defaultName})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getDefaultImageById(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal defaultId As Object) As <System.Xml.Serialization.SoapElementAttribute("getDefaultImageByIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultImageById
        Dim results() As Object = Me.Invoke("getDefaultImageById", New Object() {CLng(defaultId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getDefaultById(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal defaultId As Object) As <System.Xml.Serialization.SoapElementAttribute("getDefaultByIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultById
        Dim results() As Object = Me.Invoke("getDefaultById", New Object() {CLng(defaultId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getDefaultList() As <System.Xml.Serialization.SoapElementAttribute("getDefaultListReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultList
        Dim results() As Object = Me.Invoke("getDefaultList", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getDefaultListByDefinitionId(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getDefaultListByDefinitionIdReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultListByDefinitionId
        Dim results() As Object = Me.Invoke("getDefaultListByDefinitionId", New Object() {CLng(definitionId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getDefaultListForUserGroup(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getDefaultListForUserGroupReturn")> String Implements IComponentDesignControllerEJBBeanService.getDefaultListForUserGroup
        ' Both ids are converted in array order, userId first, so if both are invalid the
        ' exception comes from userId. Either failure stops the call before any request.
        Dim results() As Object = Me.Invoke("getDefaultListForUserGroup", New Object() {CLng(userId), CLng(definitionId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"),  _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
    Public Function getProfileListForUserGroup(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal definitionId As Object) As <System.Xml.Serialization.SoapElementAttribute("getProfileListForUserGroupReturn")> String Implements IComponentDesignControllerEJBBeanService.getProfileListForUserGroup
        Dim results() As Object = Me.Invoke("getProfileListForUserGroup", New Object() {CLng(userId), CLng(definitionId)})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getPickListEntryList(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal pickListId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("getPickListEntryListReturn")> String Implements IComponentDesignControllerEJBBeanService.getPickListEntryList
        ' Only pickListId goes through CLng. blockStart and blockSize are already Integer and are
        ' sent as 32-bit values, so the request mixes one Long with two Integers.
        Dim results() As Object = Me.Invoke("getPickListEntryList", New Object() {CLng(pickListId), blockStart, blockSize})
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut),  _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")>  _
    Public Function getPickListEntryListForUser(<System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal pickListId As Object, <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal userId As Object) As <System.Xml.Serialization.SoapElementAttribute("getPickListEntryListForUserReturn")> String Implements IComponentDesignControllerEJBBeanService.getPickListEntryListForUser
        ' Both ids are narrowed to Long; e.g. pickListId "7" and userId 12.0 send 7 and 12.
        Dim results() As Object = Me.Invoke("getPickListEntryListForUser", New Object() {CLng(pickListId), CLng(userId)})
        Return CType(results(0),String)
    End Function
End Class

''' <summary>
''' Declares the same calls as the class, so code can depend on the contract and swap in another
''' implementation. The SOAP attributes that shape requests live on the class, so a member added
''' here also needs an attributed method there before the class compiles.
''' </summary>
Public Interface IComponentDesignControllerEJBBeanService
    
    ''' <summary>
    ''' Returns Object because the class returns a boxed Long as Object. Callers going through the
    ''' interface get the same boxed Long.
    ''' </summary>
    Function addPickList(ByVal name As String, ByVal dataType As Integer) As <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("addPickListReturn")> Object
    
    ''' <summary>
    ''' Id parameters are Object here as well, so any value compiles. Ids that CLng rejects fail
    ''' only at run time inside the class.
    ''' </summary>
    Function getPickListById(ByVal pickListId As Object) As String
    
    Function getPickListList(ByVal blockStart As Integer, ByVal blockSize As Integer) As String
    
    Function getEmptyProfile(ByVal filePlanCompDefID As Object) As String
    
    Function getProfileImageByName(ByVal definitionName As String, ByVal profileName As String) As String
    
    Function getProfileByName(ByVal definitionName As String, ByVal profileName As String) As String
    
    Function getProfileImageById(ByVal profileId As Object) As String
    
    Function getProfileById(ByVal profileId As Object) As String
    
    Function getProfileList() As String
    
    Function getProfileListByComponentDefinitionId(ByVal definitonId As Object) As String
    
    Function getDefaultByName(ByVal definitionName As String, ByVal defaultName As String) As String
    
    Function getDefaultImageById(ByVal defaultId As Object) As String
    
    Function getDefaultImageByName(ByVal definitionName As String, ByVal defaultName As String) As String
    
    Function getDefaultById(ByVal defaultId As Object) As String
    
    Function getDefaultList() As String
    
    Function getDefaultListByDefinitionId(ByVal definitionId As Object) As String
    
    Function getDefaultListForUserGroup(ByVal userId As Object, ByVal definitionId As Object) As String
    
    Function getProfileListForUserGroup(ByVal userId As Object, ByVal definitionId As Object) As String
    
    Function getPickListEntryList(ByVal pickListId As Object, ByVal blockStart As Integer, ByVal blockSize As Integer) As String
    
    Function getPickListEntryListForUser(ByVal pickListId As Object, ByVal userId As Object) As String
End Interface
