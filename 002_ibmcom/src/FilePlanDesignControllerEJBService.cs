/*
 * Client proxy for a SOAP RPC service that manages file plan views and relationship definitions.
 * Each public method packs its arguments into an object array and passes them, with its own name,
 * to the inherited Invoke, which posts a SOAP request to Url and returns the decoded response
 * parts. The first part is then cast to the declared return type. Entities travel in both
 * directions as XML strings, and every call carries the shared irmHeader built in the constructor.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    
    
    /// <summary>
    /// Every method below repeats this namespace as its request and response namespace, so keep
    /// them in step if it ever changes.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="FilePlanDesignControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class FilePlanDesignControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Header sent with every call. Each method's SoapHeader attribute names this field by
        /// string, so it must stay public and keep this exact name. Its serviceId is read when a
        /// call is made, so changing it after construction affects later calls.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// Url must be set before any call because Invoke posts to it. The header is created here
        /// so no method runs with a null header member; for example, passing "svc" as serviceId
        /// makes every request carry serviceId "svc".
        /// </summary>
        public FilePlanDesignControllerEJBService(String serviceId, String url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

        /// <summary>
        /// Direction In sends irmHeader with the request only, and nothing is read back into it
        /// from the response. The empty action string leaves SOAPAction empty, and RPC style wraps
        /// the arguments in an element named after the method.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanViewList(bool onlyRootNavigation) {
            // The string passed to Invoke must match this method's name, because Invoke finds the
            // method's SOAP metadata by it. A SOAP fault returned by the server surfaces here as a
            // SoapException.
            object[] results = this.Invoke("getFilePlanViewList", new object[] {
                        onlyRootNavigation});
            // results[0] is the decoded return value; a null there passes through as a null string
            // rather than failing the cast.
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanViewByID(long filePlanViewID) {
            // The single long ID is sent as the only RPC argument, and the view comes back as an
            // XML string.
            object[] results = this.Invoke("getFilePlanViewByID", new object[] {
                        filePlanViewID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addFilePlanView(string filePlanViewXML) {
            // The view is sent as raw XML text, and this client does not check that text before
            // sending it.
            object[] results = this.Invoke("addFilePlanView", new object[] {
                        filePlanViewXML});
            // Unboxing results[0] to long throws if the value is null or not a long, unlike the
            // string casts in the lookup methods.
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateFilePlanView(long filePlanViewId, string filePlanViewXML) {
            // Array order must follow the parameter order, so the ID goes before the XML; swapping
            // them would send each value under the other's element name.
            this.Invoke("updateFilePlanView", new object[] {
                        filePlanViewId,
                        filePlanViewXML});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteFilePlanView(long filePlanViewId) {
            // No result is read, but the call still blocks until the response arrives and throws
            // on a fault. A normal return therefore means the server reported no error.
            this.Invoke("deleteFilePlanView", new object[] {
                        filePlanViewId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addRelationshipDefinition(string relationshipDefinitionXML) {
            // Same long-returning pattern as addFilePlanView, so the same unboxing rule applies to
            // the result.
            object[] results = this.Invoke("addRelationshipDefinition", new object[] {
                        relationshipDefinitionXML});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteRelationshipDefinition(long relationshipDefinitionID) {
            // Like deleteFilePlanView, a normal return only means no SOAP fault came back.
            this.Invoke("deleteRelationshipDefinition", new object[] {
                        relationshipDefinitionID});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateRelationshipDefinition(long relationshipDefinitionID, string relationshipDefinitionXML) {
            // The ID comes first and the XML second, matching the parameter order.
            this.Invoke("updateRelationshipDefinition", new object[] {
                        relationshipDefinitionID,
                        relationshipDefinitionXML});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getRelationshipDefinitionList() {
            // An empty argument array matches the missing parameters, and the header is still
            // sent.
            object[] results = this.Invoke("getRelationshipDefinitionList", new object[0]);
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getRelationshipDefinitionByID(long relationshipDefinitionID) {
            object[] results = this.Invoke("getRelationshipDefinitionByID", new object[] {
                        relationshipDefinitionID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getRelationshipDefinitionListByFPViewID(long filePlanViewID) {
            // The view ID here filters the relationship definitions, and the matching list comes
            // back as a single XML string.
            object[] results = this.Invoke("getRelationshipDefinitionListByFPViewID", new object[] {
                        filePlanViewID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAllowedComponentDefinitionSourceList(long definitionId, long viewId) {
            // Arguments go in declaration order, definitionId then viewId; putting them the other
            // way round in the array would send each value under the other parameter's name.
            object[] results = this.Invoke("getAllowedComponentDefinitionSourceList", new object[] {
                        definitionId,
                        viewId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAllowedComponentDefinitionTargetList(long definitionId, long viewId) {
            // Mirrors the source-list call with the same argument order.
            object[] results = this.Invoke("getAllowedComponentDefinitionTargetList", new object[] {
                        definitionId,
                        viewId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanViewByName(string filePlanViewName) {
            // Lookup by name rather than ID; a null name is placed in the array unchanged and left
            // to the serializer.
            object[] results = this.Invoke("getFilePlanViewByName", new object[] {
                        filePlanViewName});
            return ((string)(results[0]));
        }
    }
}
