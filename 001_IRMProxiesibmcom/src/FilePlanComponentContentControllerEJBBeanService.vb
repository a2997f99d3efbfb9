' Client proxy for a content web service that attaches content to file plan components and moves
' that content through server-side streams. An open method returns a stream id as a boxed Long.
' That value can be passed back as streamId to readContentStream, writeContentStream and
' closeContentStream, and each of these is a separate SOAP request. The other methods list
' content, fetch a content URL, and fetch profile strings for search, for adding, and for a
' component. Every call converts id arguments to Long, sends the id field as a SOAP header, and
' casts the first reply element to the declared type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="FilePlanComponentContentControllerEJBBeanSoapBinding", [Namespace]:="http://ibm.com")>  _
Public Class FilePlanComponentContentControllerEJBBeanService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    Implements IFilePlanComponentContentControllerEJBBeanService

    ''' <summary>
    ''' This is the header sent with each request, because every method's SoapHeader attribute names
    ''' it with direction In. Set it before opening a stream, since each read, write and close sends
    ''' it again.
    ''' </summary>
    Public id As IRMHeader

    Public Sub New()
        MyBase.New()
        ' The default endpoint is on the local machine. Changing Url redirects every later call,
        ' including calls on streams opened earlier.
        Me.Url = "http://localhost:9080/IRMWebServices/services/FilePlanComponentContentControllerEJBBean"
    End Sub

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function openContentStreamForRead( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fpcId As Object, _
                ByVal contentID As String) _
            As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("openContentStreamForReadReturn")> Object Implements IFilePlanComponentContentControllerEJBBeanService.openContentStreamForRead
        ' fpcId becomes a Long and contentID goes as a String. Both conversions run before any
        ' request is sent.
        Dim results() As Object = Me.Invoke("openContentStreamForRead", New Object() {CType(fpcId, Long), contentID})

        ' The reply is cast to Long and then boxed as Object. Because CType on a boxed Long yields
        ' the same value, this result can be passed straight back as streamId without loss, for
        ' example 17 comes back out as 17. A Nothing reply becomes 0.
        Return CType(results(0), Long)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function openContentStreamForWrite( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fpcId As Object, _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object, _
                ByVal contentName As String, _
                ByVal contentProfileXML As String) _
            As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("openContentStreamForWriteReturn")> Object Implements IFilePlanComponentContentControllerEJBBeanService.openContentStreamForWrite
        ' Two ids are converted here, fpcId and then hostId. Invoke matches arguments to
        ' parameters by position, so the order fpcId, hostId, contentName, contentProfileXML must
        ' stay in step with the parameter list.
        Dim results() As Object = Me.Invoke("openContentStreamForWrite", New Object() {CType(fpcId, Long), CType(hostId, Long), contentName, contentProfileXML})

        Return CType(results(0), Long)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function readContentStream( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal streamId As Object, _
                ByVal chunkSize As Integer) _
                As <System.Xml.Serialization.SoapElementAttribute("readContentStreamReturn")> String Implements IFilePlanComponentContentControllerEJBBeanService.readContentStream
        ' chunkSize is sent unchanged as an Integer, with no range check here. Zero or negative
        ' values therefore reach the service as given.
        Dim results() As Object = Me.Invoke("readContentStream", New Object() {CType(streamId, Long), chunkSize})

        ' Each call returns one piece of content as a String. A Nothing reply stays Nothing.
        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Sub writeContentStream( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal streamId As Object, _
                ByVal content As String) Implements IFilePlanComponentContentControllerEJBBeanService.writeContentStream
        ' The operation returns nothing, so Invoke's result is not read. The call still waits
        ' until the reply or a fault arrives, and a fault is thrown as an exception.
        Me.Invoke("writeContentStream", New Object() {CType(streamId, Long), content})
    End Sub

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Sub closeContentStream( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal streamId As Object) Implements IFilePlanComponentContentControllerEJBBeanService.closeContentStream
        ' Closing is its own request, carrying only the converted streamId and the header.
        Me.Invoke("closeContentStream", New Object() {CType(streamId, Long)})
    End Sub

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getContentList( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fpcId As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getContentListReturn")> String Implements IFilePlanComponentContentControllerEJBBeanService.getContentList
        ' Lists the content of one file plan component. fpcId is converted to Long first.
        Dim results() As Object = Me.Invoke("getContentList", New Object() {CType(fpcId, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getContentURL( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal fpcID As Object, _
                ByVal contentId As String) _
                As <System.Xml.Serialization.SoapElementAttribute("getContentURLReturn")> String Implements IFilePlanComponentContentControllerEJBBeanService.getContentURL
        ' fpcID and contentId are sent in parameter order, and the URL comes back as a String.
        Dim results() As Object = Me.Invoke("getContentURL", New Object() {CType(fpcID, Long), contentId})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In]), _
     System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com")> _
    Public Function getContentProfileForSearch( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getContentProfileForSearchReturn")> String Implements IFilePlanComponentContentControllerEJBBeanService.getContentProfileForSearch
        ' Uses a single hostId converted to Long. The profile returned is a String, with the same
        ' Nothing handling as the other String results.
        Dim results() As Object = Me.Invoke("getContentProfileForSearch", New Object() {CType(hostId, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getContentProfileForAdd( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getContentProfileForAddReturn")> String Implements IFilePlanComponentContentControllerEJBBeanService.getContentProfileForAdd
        ' This is the add-side counterpart of getContentProfileForSearch. It has the same argument
        ' and conversion, but a different operation name.
        Dim results() As Object = Me.Invoke("getContentProfileForAdd", New Object() {CType(hostId, Long)})

        Return CType(results(0), String)
    End Function

    <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://ibm.com", ResponseNamespace:="http://ibm.com"), _
     System.Web.Services.Protocols.SoapHeaderAttribute("id", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.[In])> _
    Public Function getComponentProfileForContent( _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal componentDefID As Object, _
                ByVal contentId As String, _
                <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)> ByVal hostId As Object) _
                As <System.Xml.Serialization.SoapElementAttribute("getComponentProfileForContentReturn")> String Implements IFilePlanComponentContentControllerEJBBeanService.getComponentProfileForContent
        ' The argument types are mixed. componentDefID and hostId are converted to Long, while
        ' contentId sits between them as a String, matching the parameter order.
        Dim results() As Object = Me.Invoke("getComponentProfileForContent", New Object() {CType(componentDefID, Long), contentId, CType(hostId, Long)})

        Return CType(results(0), String)
    End Function
End Class

''' <summary>
''' The members the content proxy implements. The open methods return the stream id as a boxed
''' Long, declared Object.
''' </summary>
Public Interface IFilePlanComponentContentControllerEJBBeanService

    ''' <summary>
    ''' The interface keeps Object results with the IDispatch mark for both open methods, so callers
    ''' through the interface still receive a boxed Long.
    ''' </summary>
    Function openContentStreamForRead(ByVal fpcId As Object, ByVal contentID As String) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("openContentStreamForReadReturn")> Object

    Function openContentStreamForWrite(ByVal fpcId As Object, ByVal hostId As Object, ByVal contentName As String, ByVal contentProfileXML As String) As <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch), System.Xml.Serialization.SoapElementAttribute("openContentStreamForWriteReturn")> Object

    Function readContentStream(ByVal streamId As Object, ByVal chunkSize As Integer) As <System.Xml.Serialization.SoapElementAttribute("readContentStreamReturn")> String

    ''' <summary>
    ''' The two Subs mirror the proxy's Subs, which send a request and return no value.
    ''' </summary>
    Sub writeContentStream(ByVal streamId As Object, ByVal content As String)

    Sub closeContentStream(ByVal streamId As Object)

    Function getContentList(ByVal fpcId As Object) As <System.Xml.Serialization.SoapElementAttribute("getContentListReturn")> String

    Function getContentURL(ByVal fpcID As Object, ByVal contentId As String) As <System.Xml.Serialization.SoapElementAttribute("getContentURLReturn")> String

    Function getContentProfileForSearch(ByVal hostId As Object) As <System.Xml.Serialization.SoapElementAttribute("getContentProfileForSearchReturn")> String

    Function getContentProfileForAdd(ByVal hostId As Object) As <System.Xml.Serialization.SoapElementAttribute("getContentProfileForAddReturn")> String

    Function getComponentProfileForContent(ByVal componentDefID As Object, ByVal contentId As String, ByVal hostId As Object) As <System.Xml.Serialization.SoapElementAttribute("getComponentProfileForContentReturn")> String
End Interface
