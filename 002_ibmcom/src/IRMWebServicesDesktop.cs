#pragma warning disable 1591

namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.ComponentModel;
    using System.Web.Services.Protocols;
    
    
    /// <summary>
    /// The debugger steps over these proxy methods rather than into them. The designer category
    /// makes the class open in the code editor instead of a design surface. The binding name and
    /// namespace must match the binding that the method attributes below resolve against.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="BatchControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class BatchControllerEJBService: System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// The header sent with every call. It is public and read at each Invoke, so changing its
        /// serviceId or replacing the object after construction affects all later calls. For
        /// SoapHeaderAttribute to bind to it, the field's type has to derive from SoapHeader.
        /// </summary>
        public IRMHeader irmHeader;
        /// <summary>
        /// The url goes straight into the base class's Url, which every Invoke posts to. A null or
        /// malformed url is not caught here; it surfaces as an exception on the first call. The
        /// header is created before any call can be made, so irmHeader is never null unless a
        /// caller sets it so.
        /// </summary>
        public BatchControllerEJBService(string serviceId, string url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
        
        /// <summary>
        /// The string names the irmHeader field, which the runtime serializes into the request's
        /// SOAP header. Direction In means it is sent but never filled from the response. The empty
        /// action sends an empty SOAPAction header. Both namespaces must agree with the service's
        /// RPC element names.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string beginTask(int type, string xml, string taskName, string startTime) {
            // Invoke finds this method's parameter metadata by the name given, so the string must
            // stay identical to the C# method name. The array must also list arguments in the
            // signature's order. A SOAP fault from the server is raised as a SoapException and a
            // transport failure as a WebException; neither is caught here.
            object[] results = this.Invoke("beginTask", new object[] {
                        type,
                        xml,
                        taskName,
                        startTime});
            // The reply's first element is the return value. A nil return gives a null string,
            // while a non-string element would throw InvalidCastException at this cast.
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void cancelTask(string taskID) {
            // For void operations the reply array is discarded. Completion without an exception is
            // the only signal of success.
            this.Invoke("cancelTask", new object[] {
                        taskID});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getStatusListByTaskId(string taskID) {
            // taskID is passed through as a string unchanged; an empty or null id is not checked
            // before sending.
            object[] results = this.Invoke("getStatusListByTaskId", new object[] {
                        taskID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getTaskList(long userID) {
            // userID is a long, so it is serialized as a 64-bit value; the server's parameter type
            // has to match.
            object[] results = this.Invoke("getTaskList", new object[] {
                        userID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteFinishedTask(string taskID) {
            // Same pattern as cancelTask: one string argument, no return value, and failure is
            // reported only by exception.
            this.Invoke("deleteFinishedTask", new object[] {
                        taskID});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getTaskResultsByID(string taskId, int logType, int blockStart, int blockSize) {
            // blockStart and blockSize pass to the service unchanged, with nothing here checking
            // their ranges. Paging through a large result therefore means calling repeatedly with
            // an advancing blockStart, for example 0, then 100, then 200 with blockSize 100.
            object[] results = this.Invoke("getTaskResultsByID", new object[] {
                        taskId,
                        logType,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string readReportResult(string taskId, int resultType, int blockStart, int blockSize) {
            // Same four-argument paged shape as getTaskResultsByID. The second integer is named
            // resultType here, and its allowed values are not defined in this code.
            object[] results = this.Invoke("readReportResult", new object[] {
                        taskId,
                        resultType,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getTaskInfo(string taskId) {
            // A single id in and a string out, with the same cast rules as the other
            // string-returning calls.
            object[] results = this.Invoke("getTaskInfo", new object[] {
                        taskId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void removeComponentsFromTaskResult(string taskId, string xmlList) {
            // xmlList is sent as an opaque string, so any XML it holds is escaped as text in the
            // SOAP body rather than embedded as elements.
            this.Invoke("removeComponentsFromTaskResult", new object[] {
                        taskId,
                        xmlList});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getConflictingDescendants(string taskId, long fpcId, int blockStart, int blockSize) {
            // fpcId is a long while the paging values are ints, so the argument order must stay
            // taskId, fpcId, blockStart, blockSize to match the signature.
            object[] results = this.Invoke("getConflictingDescendants", new object[] {
                        taskId,
                        fpcId,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
    }
    
    /// <summary>
    /// The same proxy shape as the batch client, but under its own binding name. Each instance
    /// carries its own header and URL, independent of any BatchControllerEJBService.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="ClientControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class ClientControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// A separate header per proxy instance. Setting serviceId on one client does not change
        /// what the other class sends.
        /// </summary>
        public IRMHeader irmHeader;
        /// <summary>
        /// Identical construction rules to the batch client: URL first, then a fresh header holding
        /// serviceId.
        /// </summary>
        public ClientControllerEJBService(string serviceId, string url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getQueryControllerAsString() {
            // Parameterless calls still pass an empty array, not null, so Invoke receives a
            // zero-length argument list.
            object[] results = this.Invoke("getQueryControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getBatchControllerAsString() {
            // Like every other getter in this class, the reply's first element is cast to string.
            object[] results = this.Invoke("getBatchControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getComponentDesignControllerAsString() {
            object[] results = this.Invoke("getComponentDesignControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getConfigurationControllerAsString() {
            object[] results = this.Invoke("getConfigurationControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getDefinitionControllerAsString() {
            object[] results = this.Invoke("getDefinitionControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentControllerAsString() {
            object[] results = this.Invoke("getFilePlanComponentControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanDesignControllerAsString() {
            object[] results = this.Invoke("getFilePlanDesignControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleDesignControllerAsString() {
            object[] results = this.Invoke("getLifeCycleDesignControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getRecordsOperationsControllerAsString() {
            object[] results = this.Invoke("getRecordsOperationsControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getTemplateControllerAsString() {
            object[] results = this.Invoke("getTemplateControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getToolsControllerAsString() {
            object[] results = this.Invoke("getToolsControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getUserControllerAsString() {
            object[] results = this.Invoke("getUserControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void logout() {
            // This is the only void call in this class; no reply value is read. The instance keeps
            // its header and URL afterwards, so nothing here stops later calls on the same object.
            this.Invoke("logout", new object[0]);
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getNavigationControllerAsString() {
            object[] results = this.Invoke("getNavigationControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentContentControllerAsString() {
            object[] results = this.Invoke("getFilePlanComponentContentControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityControllerAsString() {
            object[] results = this.Invoke("getSecurityControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityManagementControllerAsString() {
            object[] results = this.Invoke("getSecurityManagementControllerAsString", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getImportExportControllerAsString() {
            object[] results = this.Invoke("getImportExportControllerAsString", new object[0]);
            // Last of the parameterless getters; the same name-matching rule for Invoke applies to
            // every method in this class.
            return ((string)(results[0]));
        }
    }
}

#pragma warning restore 1591
