/*
 * Exposes template and file-plan component operations of a remote SOAP service as blocking calls.
 * The constructor stores the endpoint and builds the irmHeader sent with every request. Each
 * method packs its arguments, in declared parameter order, into the array handed to the inherited
 * Invoke, then unboxes the first reply value to a long or a string. setSystemComponentField reads
 * no reply at all.
 */
namespace ibm.com {
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="TemplateControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class TemplateControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// Each method's SoapHeader attribute names this field, so its current serviceId goes out
        /// with every request made through this instance.
        /// </summary>
        public IRMHeader irmHeader;
        /// <summary>
        /// The constructor must run before any call: it supplies both the endpoint and the header
        /// that every method depends on.
        /// </summary>
        public TemplateControllerEJBService(string serviceId, string url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId=serviceId;
        }
       
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getNewComponent(long componentDefID, long profileID, long defaultID, int options) {
            object[] results;
            // The four values are boxed in declared order; Invoke matches them to request
            // parameters by position, so reordering the array would send them under the wrong
            // names.
            results = this.Invoke("getNewComponent", new object[] { componentDefID, profileID, defaultID, options});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSystemComponent(long componentDefID, long componentID, long profileID, int options) {
            object[] results;
            // componentID names the existing component; the definition and profile ids are sent
            // alongside it unchanged.
            results = this.Invoke("getSystemComponent", new object[] { componentDefID, componentID, profileID, options});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addNewSystemComponent(string xml, long componentDefID, long defaultID) {
            object[] results;
            // The content goes first here, while most methods in this class take ids first. The
            // array follows this method's own order.
            results = this.Invoke("addNewSystemComponent", new object[] { xml, componentDefID, defaultID});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addNewFilePlanComponent(string xml, long componentDefID, long parentFilePlanComponentID, long defaultID) {
            object[] results;
            // The new component is placed under parentFilePlanComponentID, and the id from the
            // first reply value is unboxed to long.
            results = this.Invoke("addNewFilePlanComponent", new object[] { xml, componentDefID, parentFilePlanComponentID, defaultID});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponent(long filePlanComponentID, long profileID, int options) {
            object[] results;
            // The options int is forwarded unchanged and is not range-checked here.
            results = this.Invoke("getFilePlanComponent", new object[] { filePlanComponentID, profileID, options});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getComponentStructure(long componentDefID) {
            object[] results;
            results = this.Invoke("getComponentStructure", new object[] { componentDefID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSystemComponentField(long componentDefID, long componentID, string fieldName) {
            object[] results;
            // The field name is sent as given, and the value comes back as a string, or null if
            // the reply value is null.
            results = this.Invoke("getSystemComponentField", new object[] { componentDefID, componentID, fieldName});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setSystemComponentField(long componentDefID, long componentID, string fieldName, string fieldValue) {
            // Writes one field. No reply is read, so success shows only as Invoke returning
            // without an exception.
            this.Invoke("setSystemComponentField", new object[] { componentDefID, componentID, fieldName, fieldValue});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getComponentProfileForContent(long componentDefID, long profileID, long defaultID, string contentId, long hostId, int option) {
            object[] results;
            // All six arguments go in declared order: the content id is a string while the host id
            // is a long, and the single option int is forwarded unchanged.
            results = this.Invoke("getComponentProfileForContent", new object[] { componentDefID, profileID, defaultID, contentId, hostId, option});
            return ((string)(results[0]));
        }
    }
}
