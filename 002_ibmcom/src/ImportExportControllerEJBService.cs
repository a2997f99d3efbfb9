/*
 * Client proxy for a SOAP RPC import and export service, built on the same pattern as the file
 * plan proxy. Each method forwards its arguments to the inherited Invoke under its own name and
 * casts the first response part to its return type. The methods share only the irmHeader set up in
 * the constructor. The proxy enforces no order among the create, populate and drop import table
 * calls, so any sequencing is left to the caller and the server.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="ImportExportControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class ImportExportControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        public IRMHeader irmHeader;

        /// <summary>
        /// Sets Url before any call, since Invoke posts to it, and fills the header that every
        /// method sends.
        /// </summary>
        public ImportExportControllerEJBService(String serviceId, String url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

        /// <summary>
        /// These two attributes are listed in the reverse order from the other methods, which has
        /// no effect because both apply either way.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getOrderedList(int blockSize) {
            // blockSize is sent as an int exactly as given, with no range check in this client.
            object[] results = this.Invoke("getOrderedList", new object[] {
                        blockSize});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long add(long fpcDefId, string importXML, long parentFpcId, long partId, string fullPath) {
            // The five values must stay in parameter order, because each array position maps to
            // the parameter at the same position.
            object[] results = this.Invoke("add", new object[] {
                        fpcDefId,
                        importXML,
                        parentFpcId,
                        partId,
                        fullPath});
            // Unboxing throws if results[0] is null or not a long.
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void createImportTable() {
            // Takes no arguments and returns nothing, so a normal return only means no SOAP fault
            // came back.
            this.Invoke("createImportTable", new object[0]);
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void populateImportTable(string xml) {
            // The XML is sent as one string argument, unchanged by this client.
            this.Invoke("populateImportTable", new object[] {
                        xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void dropImportTable() {
            // A fault from the server surfaces here as a SoapException, and no result is read.
            this.Invoke("dropImportTable", new object[0]);
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getExportSchemaList() {
            // An empty argument array matches the missing parameters; the list comes back as a
            // string.
            object[] results = this.Invoke("getExportSchemaList", new object[0]);
            return ((string)(results[0]));
        }
    }
}
