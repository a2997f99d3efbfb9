/*
 * Turns calls to its public methods into RPC-style SOAP requests for attribute permissions,
 * security descriptors, classification guide entries and extended permission lists. It follows the
 * same pattern as the records proxy: the constructor sets the URL and a header carrying the
 * service ID. Each method passes its arguments in declared order to Invoke under its own name and
 * attaches irmHeader as an input-only header. Results come back in the first element of the
 * returned array, usually as a string the caller must parse.
 */
namespace ibm.com {
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="SecurityControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class SecurityControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// This field is named by string in every SoapHeader attribute below. Because it is public,
        /// replacing it changes the header on all later calls.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// Each instance gets its own header object, built once here.
        /// </summary>
        public SecurityControllerEJBService(string serviceId, string url)
        {
            Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
     
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void setAttributePermissions(long definitionId, string listXML)
        {
            // The definition ID and the XML list are sent in this order. Nothing is returned, but
            // faults still throw.
            this.Invoke("setAttributePermissions", new object[] {
                        definitionId,
                        listXML});
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getEffectiveAttributePermissions(long definitionId) {
            object[] results = this.Invoke("getEffectiveAttributePermissions", new object[] {
                        definitionId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The filter, block start and block size are forwarded as given, with no range checks
        /// here. Any limits on paging are applied by the server, if at all.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getAttributePermissions(long attributeDefId, string filter, int blockStart, int blockSize) {
            object[] results = this.Invoke("getAttributePermissions", new object[] {
                        attributeDefId,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void deleteAttributePermissions(long definitionId, string listXML)
        {
            this.Invoke("deleteAttributePermissions", new object[] {
                        definitionId,
                        listXML});
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getEffectiveUserSecurityDescriptors() {
            // A parameterless call passes an empty array, and only the header identifies the
            // context.
            object[] results = this.Invoke("getEffectiveUserSecurityDescriptors", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getMissingSecurityDescriptors(long userId, long fpcId) {
            // The user ID goes first, then the component ID. The parameter names become the
            // element names in the request.
            object[] results = this.Invoke("getMissingSecurityDescriptors", new object[] {
                        userId,
                        fpcId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The reply is unboxed to bool. A reply of any other type throws InvalidCastException
        /// instead of being read as false.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public bool hasSufficientSecurityDescriptors(long userId, long fpcId) {
            object[] results = this.Invoke("hasSufficientSecurityDescriptors", new object[] {
                        userId,
                        fpcId});
            return ((bool)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getEffectiveUserClassificationGuideEntries(long guideId, int blockStart, int blockSize) {
            // The guide ID, block start and block size are sent in that order.
            object[] results = this.Invoke("getEffectiveUserClassificationGuideEntries", new object[] {
                        guideId,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getExtendedPermissionList(long filePlanComponentID, string filter, int blockStart, int blockSize) {
            // This uses the same filter and paging arguments as getAttributePermissions, but keyed
            // by component ID.
            object[] results = this.Invoke("getExtendedPermissionList", new object[] {
                        filePlanComponentID,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
    }
}
