/*
 * Wraps a remote SOAP service as blocking RPC-style calls that add, read, list, update and delete
 * security classifications, exemptions, guides, guide entries, reasons and descriptors. Every call
 * goes through the inherited Invoke, which serializes the argument array into a request posted to
 * Url and returns the reply values as an object array. The constructor must run before any call,
 * because it sets Url and creates the irmHeader object that each method's SoapHeader attribute
 * attaches to the outgoing message. Add methods return a long from the reply, get methods return a
 * string, and update and delete methods return nothing.
 */
namespace ibm.com {
    /// <summary>
    /// The debugger steps over these proxy methods instead of into them. The binding attribute
    /// gives the SOAP binding name and namespace that every method below is bound to.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="SecurityManagementControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class SecurityManagementControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// Shared by every call on this instance, because each method's SoapHeader attribute names
        /// this field. It is public, so a caller who changes serviceId after construction changes
        /// what all later calls send.
        /// </summary>
        public IRMHeader irmHeader;
        /// <summary>
        /// Takes the service identifier and the endpoint address. Nothing else is configured here,
        /// so timeout, credentials and proxy keep the base class defaults unless a caller sets them
        /// on the instance.
        /// </summary>
        public SecurityManagementControllerEJBService(string serviceId, string url){
            // Invoke posts every request to this address, so it has to be set before the first
            // call.
            this.Url = url;
            // The header object is created here because each call reads it from the field; the
            // methods never create it themselves.
            irmHeader = new IRMHeader();
            irmHeader.serviceId=serviceId;
        }


        /// <summary>
        /// Direction In sends the header only with the request, so nothing from the response is
        /// written back into irmHeader. The empty action string sends an empty SOAPAction, and the
        /// RPC attribute places request and response elements in the service namespace.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addSecurityClassification(string xml) {
            object[] results;
            // The name passed to Invoke must match this method's own name, because Invoke uses it
            // to find the method's SOAP metadata. The array must hold the arguments in parameter
            // order.
            results = this.Invoke("addSecurityClassification", new object[] { xml});
            // The first reply value is unboxed, so a reply that is not a boxed long throws
            // InvalidCastException. A SOAP fault from the server surfaces earlier, as an exception
            // thrown by Invoke.
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteSecurityClassification(long classificationId) {
            // No reply value is read. Success shows only as Invoke returning without an exception.
            this.Invoke("deleteSecurityClassification", new object[] { classificationId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationList() {
            object[] results;
            // The operation takes no parameters, but Invoke still needs an argument array, so an
            // empty one is passed.
            results = this.Invoke("getSecurityClassificationList", new object[]{ });
            // If the first result is null, the cast yields null and the method returns null
            // instead of throwing.
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateSecurityClassification(long classificationId, string xml) {
            // The identifier comes first and the new content second, matching the parameter order
            // that Invoke maps onto the request.
            this.Invoke("updateSecurityClassification", new object[] { classificationId, xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addSecurityClassificationExemption(string xml) {
            object[] results;
            // Same shape as addSecurityClassification: one string goes out and the long identifier
            // comes back from the first result.
            results = this.Invoke("addSecurityClassificationExemption", new object[] { xml});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addSecurityClassificationGuide(string xml) {
            object[] results;
            // The returned long is the only handle this client gets for the new guide. Later get,
            // update, delete and entry calls take that value as guideId.
            results = this.Invoke("addSecurityClassificationGuide", new object[] { xml});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addSecurityClassificationReason(string xml) {
            object[] results;
            // A reply value that is not a long fails at the unboxing cast below rather than here.
            results = this.Invoke("addSecurityClassificationReason", new object[] { xml});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addSecurityDescriptor(string xml) {
            object[] results;
            // Follows the same add pattern, with the content string as the only argument.
            results = this.Invoke("addSecurityDescriptor", new object[] { xml});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteSecurityClassificationExemption(long exemptionId) {
            // The exemption id is boxed into the array, and the reply is ignored.
            this.Invoke("deleteSecurityClassificationExemption", new object[] { exemptionId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteSecurityClassificationGuide(long guideId) {
            // Deletes by guide id only. Whether the guide's entries are removed is decided by the
            // server; this client sends nothing more.
            this.Invoke("deleteSecurityClassificationGuide", new object[] { guideId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteSecurityClassificationReason(long reasonId) {
            // Like the other deletes, this call returns nothing and reports failure only by
            // exception.
            this.Invoke("deleteSecurityClassificationReason", new object[] { reasonId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteSecurityDescriptor(long descriptorId) {
            // The descriptor id is boxed and sent as the single argument.
            this.Invoke("deleteSecurityDescriptor", new object[] { descriptorId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationExemptionList(int exemptionListOption) {
            object[] results;
            // The option value is passed through unchanged. This client does not check its range,
            // so any int reaches the server.
            results = this.Invoke("getSecurityClassificationExemptionList", new object[] { exemptionListOption});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationGuideList() {
            object[] results;
            // No arguments are sent, so the whole guide list comes back in one string.
            results = this.Invoke("getSecurityClassificationGuideList", new object[]{ });
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationReasonList(int reasonListOption) {
            object[] results;
            // The reason option is forwarded as given, the same way as the exemption list option.
            results = this.Invoke("getSecurityClassificationReasonList", new object[] { reasonListOption});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityDescriptorList() {
            object[] results;
            // Takes no arguments and returns the first reply value as a string.
            results = this.Invoke("getSecurityDescriptorList", new object[]{ });
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateSecurityClassificationExemption(long exemptionId, string xml) {
            // Both arguments are forwarded as given; an empty or null content string is not
            // rejected here.
            this.Invoke("updateSecurityClassificationExemption", new object[] { exemptionId, xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateSecurityClassificationGuide(long guideId, string xml) {
            // The guide id is sent before the content, matching the declared parameter order.
            this.Invoke("updateSecurityClassificationGuide", new object[] { guideId, xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateSecurityClassificationReason(long reasonId, string xml) {
            // No result is read, so a caller cannot tell from this method what changed on the
            // server.
            this.Invoke("updateSecurityClassificationReason", new object[] { reasonId, xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateSecurityDescriptor(long descriptorId, string xml) {
            // Same update shape as the classification and guide updates: the id first, then the
            // content.
            this.Invoke("updateSecurityDescriptor", new object[] { descriptorId, xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationByID(long classificationId) {
            object[] results;
            // The id is the value returned earlier by addSecurityClassification or found in the
            // list reply.
            results = this.Invoke("getSecurityClassificationByID", new object[] { classificationId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationExemptionByID(long exemptionId) {
            object[] results;
            // Fetches one exemption by the id that addSecurityClassificationExemption returned.
            results = this.Invoke("getSecurityClassificationExemptionByID", new object[] { exemptionId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationGuideByID(long guideId) {
            object[] results;
            // Returns the guide itself. Its entries are read separately through
            // getSecurityClassificationGuideEntryList.
            results = this.Invoke("getSecurityClassificationGuideByID", new object[] { guideId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationReasonByID(long reasonId) {
            object[] results;
            // The single argument is the reason id, boxed into the array.
            results = this.Invoke("getSecurityClassificationReasonByID", new object[] { reasonId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityDescriptorByID(long descriptorId) {
            object[] results;
            // Returns the first reply value as a string, or null if that value is null.
            results = this.Invoke("getSecurityDescriptorByID", new object[] { descriptorId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteSecurityClassificationGuideEntry(long guideEntryId) {
            // Entries are deleted by their own id, with no guide id, unlike
            // addSecurityClassificationGuideEntry, which needs the parent guide.
            this.Invoke("deleteSecurityClassificationGuideEntry", new object[] { guideEntryId});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationGuideEntryByID(long guideEntryId) {
            object[] results;
            // The entry id here is the value returned by addSecurityClassificationGuideEntry.
            results = this.Invoke("getSecurityClassificationGuideEntryByID", new object[] { guideEntryId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateSecurityClassificationGuideEntry(long guideEntryId, string xml) {
            // The guide id is not needed; the entry is addressed by its own id.
            this.Invoke("updateSecurityClassificationGuideEntry", new object[] { guideEntryId, xml});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addSecurityClassificationGuideEntry(long guideId, string xml) {
            object[] results;
            // Unlike the other add methods, this one sends the parent guide id ahead of the
            // content, and the array keeps that order.
            results = this.Invoke("addSecurityClassificationGuideEntry", new object[] { guideId, xml});
            return ((long)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getSecurityClassificationGuideEntryList(long guideId, int blockStart, int blockSize) {
            object[] results;
            // blockStart and blockSize are sent unchanged for reading the entry list in blocks. No
            // bounds are checked here, so zero or negative values go to the server as given.
            results = this.Invoke("getSecurityClassificationGuideEntryList", new object[] { guideId, blockStart, blockSize});
            return ((string)(results[0]));
        }
    }
}
