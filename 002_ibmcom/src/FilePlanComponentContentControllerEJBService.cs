/*
 * A SOAP client proxy for a remote file plan content service. Each public method sends one
 * RPC-style call through the base class Invoke, passing its operation name and arguments in order,
 * and casts the first element of the reply to the return type. Every call also sends the
 * irmHeader, which the constructor builds once with the caller's service id. The two open methods
 * return a long, and the read, write and close methods take a long stream id.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.ComponentModel;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="FilePlanComponentContentControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class FilePlanComponentContentControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// The endpoint URL and service id are fixed here. The same IRMHeader instance is reused on
        /// every later call, so changing its serviceId afterwards changes what all following
        /// requests send.
        /// </summary>
        public FilePlanComponentContentControllerEJBService(string serviceId, string url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

        /// <summary>
        /// Each SoapHeaderAttribute below finds this field by the string "irmHeader", so renaming
        /// it without changing those strings stops the header from binding. If it is set to null,
        /// no header is sent.
        /// </summary>
        public  IRMHeader irmHeader;
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getContentList(long fpcId) {
            // Invoke serializes fpcId under the operation name and blocks until the reply arrives.
            // A SOAP fault is raised as a SoapException rather than returned.
            object[] results = this.Invoke("getContentList", new object[] { fpcId });
            // A string cast of a null reply element yields null instead of throwing.
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void closeContentStream(long streamId) {
            // There is no return value, so Invoke's result array is discarded. Failure surfaces
            // only as an exception.
            this.Invoke("closeContentStream", new object[] { streamId });
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string readContentStream(long streamId, int chunkSize) {
            // chunkSize is passed through unchanged. The content comes back as a single string.
            object[] results = this.Invoke("readContentStream", new object[] { streamId, chunkSize });
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void writeContentStream(long streamId, string content) {
            // Arguments are sent in the order streamId, then content, matching the operation's
            // parameter order.
            this.Invoke("writeContentStream", new object[] { streamId, content });
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long openContentStreamForRead(long fpcId, string contentID) {
            // Unboxing to long throws a NullReferenceException if the reply element is null. A
            // missing id therefore fails here instead of producing zero.
            object[] results = this.Invoke("openContentStreamForRead", new object[] { fpcId, contentID });
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long openContentStreamForWrite(long fpcId, long hostId, string contentName, string contentProfileXML) {
            // The four arguments go out in declared order, fpcId, hostId, contentName,
            // contentProfileXML. Swapping the two longs would not be caught at compile time.
            object[] results = this.Invoke("openContentStreamForWrite", new object[] { fpcId, hostId, contentName, contentProfileXML });
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getContentURL(long fpcID, string contentId) {
            // The reply is returned as a plain string without any URL parsing or validation.
            object[] results = this.Invoke("getContentURL", new object[] { fpcID, contentId });
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getContentProfileForAdd(long hostId) {
            // hostId is the only argument. The profile text is returned as received.
            object[] results = this.Invoke("getContentProfileForAdd", new object[] { hostId });
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getContentProfileForSearch(long hostId) {
            // This has the same shape as the add-profile call and differs only in the operation
            // name sent.
            object[] results = this.Invoke("getContentProfileForSearch", new object[] { hostId });
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("",RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getComponentProfileForContent(long componentDefID, string contentId, long hostId) {
            // Three arguments are sent in declared order, and the string reply is returned
            // unchanged.
            object[] results = this.Invoke("getComponentProfileForContent", new object[] { componentDefID, contentId, hostId });
            return ((string)(results[0]));
        }
    }
}
