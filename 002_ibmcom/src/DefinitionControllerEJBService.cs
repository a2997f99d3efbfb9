/*
 * Wraps a remote service for attribute and component definitions as a SOAP client, built the same
 * way as the configuration client. The constructor stores the URL and a header carrying a service
 * identifier. Each method sends that header, passes its arguments to the inherited Invoke under
 * its own method name, and unboxes the first result when one is returned. Definitions are
 * exchanged as single strings, and both add operations return a long from the server.
 */
using System.Diagnostics;
using System.ComponentModel;
using System.Xml.Serialization;
using System;
using System.Web.Services.Protocols;
using System.Web.Services;
using System.Web.Services.Description;
using ibm.com;

namespace ibm.com {
    /// <summary>
    /// The binding name and namespace identify the SOAP binding these calls belong to. The other
    /// two attributes only affect the debugger and the designer.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="DefinitionControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class DefinitionControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Every SoapHeader attribute below refers to this field by name, so the field name and
        /// those strings must stay identical. Because the field is public, changing its serviceId
        /// alters every later request on this instance.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// Only stores state: Url is the inherited endpoint address, and the header is created once
        /// and reused for every call on this instance.
        /// </summary>
        public DefinitionControllerEJBService(string serviceId, string url) {
            this.Url = url;
            this.irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

        /// <summary>
        /// The header is sent only in the request. The empty action string and the RPC namespaces
        /// match every other method in this class.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getAttributeDefinitionList() {
            // With no parameters, an empty array is passed, and the first result element is cast
            // to string.
            object[] results = this.Invoke("getAttributeDefinitionList", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getAttributeDefinitionByID(long attributeDefID) {
            object[] results = this.Invoke("getAttributeDefinitionByID", new object[] {
                        attributeDefID});
            return ((System.String)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getAttributeDefinitionByCompDefID(long componentDefinitionDefID) {
            // Looks up attribute definitions by a component definition number, not by the
            // attribute's own number as getAttributeDefinitionByID does.
            object[] results = this.Invoke("getAttributeDefinitionByCompDefID", new object[] {
                        componentDefinitionDefID});
            return ((System.String)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addAttributeDefinition(string str) {
            // The whole definition is sent as one string, and the server's answer is unboxed to
            // long. A result of another type throws InvalidCastException.
            object[] results = this.Invoke("addAttributeDefinition", new object[] {
                        str});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteAttributeDefinition(long attrDefID) {
            this.Invoke("deleteAttributeDefinition", new object[] {
                        attrDefID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getComponentDefinitionById(long filePlanCompDefId) {
            object[] results = this.Invoke("getComponentDefinitionById", new object[] {
                        filePlanCompDefId});
            return ((System.String)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getComponentDefinitionList() {
            object[] results = this.Invoke("getComponentDefinitionList", new object[0]);
            return ((System.String)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteComponentDefinition(long definitionId) {
            // Sends only the number and returns nothing, so the client cannot tell from the call
            // whether anything was removed.
            this.Invoke("deleteComponentDefinition", new object[] {
                        definitionId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getComponentDefinitionByName(System.String definitionName) {
            // Looks up by name instead of by number; both lookups return the definition as one
            // string.
            object[] results = this.Invoke("getComponentDefinitionByName", new object[] {
                        definitionName});
            return ((System.String)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateComponentDefinition(long definitionId, System.String definitionName) {
            // The number and the new name are sent in this order, and nothing is returned.
            this.Invoke("updateComponentDefinition", new object[] {
                        definitionId,
                        definitionName});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateAttributeDefinition(long attrDefID, System.String strXML) {
            // Attribute updates send a whole XML string next to the number, while component
            // updates send only a name.
            this.Invoke("updateAttributeDefinition", new object[] {
                        attrDefID,
                        strXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addComponentDefinition(System.String xml) {
            // Returns the long from the first result element, like addAttributeDefinition.
            object[] results = this.Invoke("addComponentDefinition", new object[] {
                        xml});
            return ((long)(results[0]));
        }
    }
}
