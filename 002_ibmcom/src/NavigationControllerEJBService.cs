/*
 * Calls a remote SOAP service over HTTP to convert between numeric ids and full paths for
 * file-plan components and partitions, and to list sources, targets and partitions. Every public
 * method packs its arguments, in signature order, into an object array and passes it to the
 * inherited Invoke under the operation's name. It then casts the first element of the returned
 * array to the method's return type. One IRMHeader, created in the constructor and holding the
 * service id, is attached as an inbound SOAP header to each request, so every call on an instance
 * carries the same header.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    
    
    /// <summary>
    /// The binding attribute ties the RPC methods below to the named SOAP binding, in the same XML
    /// namespace their request and response elements use; the debugger attribute makes step-into
    /// skip these wrapper methods.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="NavigationControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class NavigationControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Serialized into every request because each method names this field in a SoapHeader
        /// attribute with direction In, and never filled from replies; being public, it can be
        /// replaced or edited between calls, and later requests carry the new value.
        /// </summary>
        public IRMHeader irmHeader;
        
        /// <summary>
        /// The endpoint comes only from the caller's url, as no default is set here, and serviceId
        /// is copied into the header without any check.
        /// </summary>
        public NavigationControllerEJBService(string serviceId, string url) 
        {
            this.Url = url;    
            this.irmHeader = new IRMHeader();
            this.irmHeader.serviceId = serviceId;
        }
        
        /// <summary>
        /// An empty SOAPAction is sent, and RPC style wraps the arguments in an element named after
        /// the operation; Invoke looks this method's metadata up by the string it is given, so that
        /// string must stay equal to the C# method name.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getTargetList(long filePlanViewId, long filePlanComponentId, long partId, string compDefList, int blockStart, int blockSize) {
            // The six values are serialized in exactly this order under their parameter names;
            // blockStart and blockSize are forwarded untouched, so no paging rule is applied on
            // this side.
            object[] results = this.Invoke("getTargetList", new object[] {
                        filePlanViewId,
                        filePlanComponentId,
                        partId,
                        compDefList,
                        blockStart,
                        blockSize});
            // The list comes back as one unparsed string; a null element casts to null here
            // instead of failing.
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long getPartitionIdByFullPath(string path, int dualNamingOption) {
            object[] results = this.Invoke("getPartitionIdByFullPath", new object[] {
                        path,
                        dualNamingOption});
            // Unboxing to long throws if the reply element came back null or as another type, so a
            // missing result surfaces as an exception, not as 0.
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPartitionIdListByFullPath(string fullPath, int dualNamingOption) {
            // Same request shape as getPartitionIdByFullPath, but the answer is left as an
            // unparsed string instead of one long.
            object[] results = this.Invoke("getPartitionIdListByFullPath", new object[] {
                        fullPath,
                        dualNamingOption});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long getFilePlanComponentIdByFullPath(string fullPath, int option) {
            // This parameter is named option rather than dualNamingOption; in RPC style the
            // element names come from the parameter names, so renaming either changes the request
            // the server sees.
            object[] results = this.Invoke("getFilePlanComponentIdByFullPath", new object[] {
                        fullPath,
                        option});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentIdListByFullPath(string fullPath, int option) {
            object[] results = this.Invoke("getFilePlanComponentIdListByFullPath", new object[] {
                        fullPath,
                        option});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFullPathById(long fileComponentId, long viewId, int option) {
            // Unlike getFullPathListById, this call also sends a view id, giving three arguments
            // in this order.
            object[] results = this.Invoke("getFullPathById", new object[] {
                        fileComponentId,
                        viewId,
                        option});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFullPathListById(long fileComponentId, int option) {
            object[] results = this.Invoke("getFullPathListById", new object[] {
                        fileComponentId,
                        option});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSourceList(long filePlanViewId, long filePlanComponentId, int blockStart, int blockSize) {
            // Same paging pair as getTargetList, but no partition id is sent, so four values go
            // out.
            object[] results = this.Invoke("getSourceList", new object[] {
                        filePlanViewId,
                        filePlanComponentId,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPartitionFullPathById(long partId, long viewId, int dualNamingOption) {
            // Partition counterpart of getFullPathById: partition id, view id and naming option,
            // in that order.
            object[] results = this.Invoke("getPartitionFullPathById", new object[] {
                        partId,
                        viewId,
                        dualNamingOption});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPartitionFullPathListById(long partId, int dualNamingOption) {
            // Sends no view id, mirroring getFullPathListById.
            object[] results = this.Invoke("getPartitionFullPathListById", new object[] {
                        partId,
                        dualNamingOption});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPartitionList(long fpcId, long viewId) {
            // The two ids are sent as fpcId then viewId; swapping the arguments would still
            // serialize, since both are long.
            object[] results = this.Invoke("getPartitionList", new object[] {
                        fpcId,
                        viewId});
            return ((string)(results[0]));
        }
    }
}
