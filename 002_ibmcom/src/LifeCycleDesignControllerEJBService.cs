/*
 * Client proxy for a SOAP-over-HTTP service that manages disposal authorities, life cycle
 * suspensions, phase definitions, management codes with their phases, phase permission lists and
 * life cycle dates. The constructor fixes the endpoint and builds the one header object that every
 * method attaches to its request. As a result, all calls made through an instance carry the same
 * service id unless the public header field is changed or replaced. Each method packs its
 * arguments, in signature order, into an object array and passes it with the remote operation name
 * to the inherited Invoke. It then casts the first reply element back to a long id or an XML
 * string, or reads nothing for void operations. Records travel both ways as XML strings with no
 * parsing or validation here, so malformed XML or bad ids can only be rejected by the server.
 */
namespace ibm.com
{
	/// <summary>
	/// The debugger steps over these methods. The designer category makes the class open as code
	/// rather than as a design surface. The binding name and namespace identify which WSDL binding
	/// this proxy implements.
	/// </summary>
	[global::System.Diagnostics.DebuggerStepThroughAttribute()]
	[global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.Web.Services.WebServiceBindingAttribute(Name = "LifeCycleDesignControllerEJBSoapBinding", Namespace = "http://ibm.com")]
    public class LifeCycleDesignControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol
    {
    	/// <summary>
    	/// Shared SOAP header for every operation below: each method's SoapHeader attribute names
    	/// this field, so whatever object it holds at call time is serialized into the outgoing
    	/// request. Reassigning it, or changing its serviceId, affects all later calls on this
    	/// instance.
    	/// </summary>
    	public IRMHeader irmHeader;
    	/// <summary>
    	/// Sets the inherited Url used by every Invoke and creates the header before any method can
    	/// run, so an instance is ready to call at once. serviceId is stored as given, with no
    	/// check for null or empty.
    	/// </summary>
    	public LifeCycleDesignControllerEJBService(string serviceId, string url)
		{
			this.Url = url;
			irmHeader = new IRMHeader();
			irmHeader.serviceId = serviceId;
		}
		
        /// <summary>
        /// Direction In means the header is only sent with the request; nothing from a response
        /// header is copied back into irmHeader. The RPC attribute's empty first argument leaves
        /// the SOAPAction value empty, and both namespaces must match what the server expects.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addDisposalAuthority(string disposalAuthorityXML)
        {
            // Invoke serializes the argument array by position against this method's parameters,
            // posts it to Url and blocks until the reply arrives. A SOAP fault surfaces as a
            // SoapException and a transport failure as a WebException; neither is caught here.
            object[] results = this.Invoke("addDisposalAuthority", new object[] {
                        disposalAuthorityXML});
            // Element 0 holds the server's return value, here the new record's id. If the reply
            // carried no value the element is null, and unboxing it to long throws instead of
            // yielding 0.
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteDisposalAuthority(long disposalAuthorityId)
        {
            // Void operations read no result, so success is signalled only by Invoke returning
            // without throwing.
            this.Invoke("deleteDisposalAuthority", new object[] {
                        disposalAuthorityId});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getDisposalAuthorityById(long disposalAuthorityId)
        {
            // The id is sent as a long with no range check; an unknown or negative id is left to
            // the server to report, either as a fault or through the string it returns.
            object[] results = this.Invoke("getDisposalAuthorityById", new object[] {
                        disposalAuthorityId});
            // A null element becomes a null string here, unlike the long casts, so callers of
            // every string-returning method must handle null themselves.
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getDisposalAuthorityList()
        {
            // An empty array, not null, is passed for an operation with no parameters, so the
            // request carries only the operation element and the header.
            object[] results = this.Invoke("getDisposalAuthorityList", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateDisposalAuthority(long disposalAuthorityId, string disposalAuthorityXML)
        {
            // Invoke matches values to this method's parameters by position, so the id must stay
            // first and the XML second, following the signature.
            this.Invoke("updateDisposalAuthority", new object[] {
                        disposalAuthorityId,
                        disposalAuthorityXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addLifeCycleSuspension(string lifeCycleSuspensionXML)
        {
            // Follows the same pattern as addDisposalAuthority: the XML goes out unchanged, and
            // the returned long is handed back to the caller.
            object[] results = this.Invoke("addLifeCycleSuspension", new object[] {
                        lifeCycleSuspensionXML});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void addComponentToLifeCycleSuspension(long lifeCycleSuspensionID, long filePlanComponentID)
        {
            // Links a file plan component to a suspension by two raw longs. The client does not
            // check for an existing link, so adding the same pair twice is left to the server.
            this.Invoke("addComponentToLifeCycleSuspension", new object[] {
                        lifeCycleSuspensionID,
                        filePlanComponentID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getComponentListForLifeCycleSuspension(long lifeCycleSuspensionID)
        {
            // Returns the server's XML listing for one suspension, which callers can use to see
            // what addComponentToLifeCycleSuspension and removeComponentFromLifeCycleSuspension
            // have changed.
            object[] results = this.Invoke("getComponentListForLifeCycleSuspension", new object[] {
                        lifeCycleSuspensionID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteLifeCycleSuspension(long lifeCycleSuspensionID)
        {
            // Only the suspension id is sent; any components still linked to it are not removed
            // client-side first.
            this.Invoke("deleteLifeCycleSuspension", new object[] {
                        lifeCycleSuspensionID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void removeComponentFromLifeCycleSuspension(long lifeCycleSuspensionID, long filePlanComponentID)
        {
            // Takes the same two ids in the same order as addComponentToLifeCycleSuspension;
            // swapping the arguments would target a different pair without any client-side error.
            this.Invoke("removeComponentFromLifeCycleSuspension", new object[] {
                        lifeCycleSuspensionID,
                        filePlanComponentID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleSuspensionByName(string lifeCycleSuspensionName)
        {
            // The name is forwarded as is, including null or empty, and no trimming or case
            // folding happens here.
            object[] results = this.Invoke("getLifeCycleSuspensionByName", new object[] {
                        lifeCycleSuspensionName});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleSuspensionById(long lifeCycleSuspensionID)
        {
            // Lookup by numeric id; the reply XML is returned untouched.
            object[] results = this.Invoke("getLifeCycleSuspensionById", new object[] {
                        lifeCycleSuspensionID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleSuspensionList()
        {
            // Unlike the phase definition and management code lists, this list takes no block
            // arguments, so the whole result arrives in one string.
            object[] results = this.Invoke("getLifeCycleSuspensionList", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleSuspensionListForComponentId(long filePlanComponentID)
        {
            // Lists suspensions for a component, which is the reverse direction of
            // getComponentListForLifeCycleSuspension.
            object[] results = this.Invoke("getLifeCycleSuspensionListForComponentId", new object[] {
                        filePlanComponentID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateLifeCycleSuspension(long lifeCycleSuspensionID, string lifeCycleSuspensionXML)
        {
            // Sends the full replacement XML together with the id; this method returns nothing, so
            // failure is known only through an exception.
            this.Invoke("updateLifeCycleSuspension", new object[] {
                        lifeCycleSuspensionID,
                        lifeCycleSuspensionXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addLifeCyclePhaseDefinition(string lifeCyclePhaseDefinitionXML)
        {
            // The returned long is the server's value for the new phase definition, and the same
            // null-unboxing rule as the other add methods applies.
            object[] results = this.Invoke("addLifeCyclePhaseDefinition", new object[] {
                        lifeCyclePhaseDefinitionXML});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteLifeCyclePhaseDefinition(long lifeCyclePhaseDefinitionID)
        {
            // Delete by id; no result is read.
            this.Invoke("deleteLifeCyclePhaseDefinition", new object[] {
                        lifeCyclePhaseDefinitionID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCyclePhaseDefinitionByName(string lifeCyclePhaseDefName)
        {
            // The parameter is passed under the name lifeCyclePhaseDefName in the request, since
            // RPC style uses the C# parameter names as part names.
            object[] results = this.Invoke("getLifeCyclePhaseDefinitionByName", new object[] {
                        lifeCyclePhaseDefName});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCyclePhaseDefinitionById(long lifeCyclePhaseDefinitionID)
        {
            // Lookup by id; the XML is returned as received.
            object[] results = this.Invoke("getLifeCyclePhaseDefinitionById", new object[] {
                        lifeCyclePhaseDefinitionID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCyclePhaseDefinitionList(int blockStart, int blockSize)
        {
            // blockStart and blockSize are forwarded unchanged, with no bounds or sign check. For
            // example, 0 and 50 reach the server as exactly those two ints, and how they select a
            // page is up to the server.
            object[] results = this.Invoke("getLifeCyclePhaseDefinitionList", new object[] {
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateLifeCyclePhaseDefinition(long lifeCyclePhaseDefinitionID, string lifeCyclePhaseDefinitionXML)
        {
            // Id first and XML second, matching the signature order that Invoke relies on.
            this.Invoke("updateLifeCyclePhaseDefinition", new object[] {
                        lifeCyclePhaseDefinitionID,
                        lifeCyclePhaseDefinitionXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addLifeCycleManagementCode(string xmlString)
        {
            // The argument keeps the generic name xmlString, which is also the part name sent in
            // the RPC request.
            object[] results = this.Invoke("addLifeCycleManagementCode", new object[] {
                        xmlString});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteLifeCycleManagementCode(long lifeCycleManagementCodeID)
        {
            // Delete by id; whether dependent phases or dates are affected is decided by the
            // server.
            this.Invoke("deleteLifeCycleManagementCode", new object[] {
                        lifeCycleManagementCodeID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleManagementCodeById(long lifeCycleManagementCodeID)
        {
            // Lookup by id; the XML string is passed back untouched.
            object[] results = this.Invoke("getLifeCycleManagementCodeById", new object[] {
                        lifeCycleManagementCodeID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleManagementCodeList(int blockStart, int blockSize)
        {
            // Paged like getLifeCyclePhaseDefinitionList, and the two ints are sent unchecked in
            // the same order.
            object[] results = this.Invoke("getLifeCycleManagementCodeList", new object[] {
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateLifeCycleManagementCode(long lifeCycleManagementCodeID, string lifeCycleManagementCodeXML)
        {
            this.Invoke("updateLifeCycleManagementCode", new object[] {
                        lifeCycleManagementCodeID,
                        lifeCycleManagementCodeXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleManagementCodePhaseList(long lifeCycleCodeID)
        {
            // The id here is a management code id; the reply lists that code's phases, whose ids
            // the phase methods below expect.
            object[] results = this.Invoke("getLifeCycleManagementCodePhaseList", new object[] {
                        lifeCycleCodeID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string updateLifeCycleManagementCodePhase(long lifeCycleCodePhaseID, string lifeCyclePhaseXML)
        {
            // Unlike the other update methods, this one returns the server's string from element 0
            // instead of discarding the reply.
            object[] results = this.Invoke("updateLifeCycleManagementCodePhase", new object[] {
                        lifeCycleCodePhaseID,
                        lifeCyclePhaseXML});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleManagementCodePhaseForId(long LifeCycleCodePhaseID)
        {
            // The parameter name starts with a capital letter, and that exact name becomes the RPC
            // part name in the request.
            object[] results = this.Invoke("getLifeCycleManagementCodePhaseForId", new object[] {
                        LifeCycleCodePhaseID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setLifeCycleManagementCodePhasePermissionList(long lifeCycleCodePhaseID, string phasePermissionListXML)
        {
            // Set, delete and change all send the same id-plus-XML shape; only the operation name
            // differs. Calling the wrong one sends valid data to a different server action with no
            // client-side error.
            this.Invoke("setLifeCycleManagementCodePhasePermissionList", new object[] {
                        lifeCycleCodePhaseID,
                        phasePermissionListXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteLifeCycleManagementCodePhasePermissionList(long lifeCycleCodePhaseID, string phasePermissionListXML)
        {
            // Same arguments as the set call; only the operation name passed to Invoke changes.
            this.Invoke("deleteLifeCycleManagementCodePhasePermissionList", new object[] {
                        lifeCycleCodePhaseID,
                        phasePermissionListXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void changeLifeCycleManagementCodePhasePermissionList(long lifeCycleCodePhaseID, string phasePermissionListXML)
        {
            // Same arguments again, under a third operation name.
            this.Invoke("changeLifeCycleManagementCodePhasePermissionList", new object[] {
                        lifeCycleCodePhaseID,
                        phasePermissionListXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleManagementCodePhasePermissionList(long lifeCycleCodePhaseId, string filter, int blockStart, int blockSize)
        {
            // Four values are sent in signature order. The filter string is forwarded unchanged,
            // and blockStart and blockSize page as in the other list methods.
            object[] results = this.Invoke("getLifeCycleManagementCodePhasePermissionList", new object[] {
                        lifeCycleCodePhaseId,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleManagementCodeByName(string lifeCycleManagementCodeName)
        {
            // Name lookup for management codes, forwarded without modification.
            object[] results = this.Invoke("getLifeCycleManagementCodeByName", new object[] {
                        lifeCycleManagementCodeName});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setLifeCycleDateList(long lifeCycleCodeID, string lifeCycleDateList)
        {
            // The date list is sent as a single string beside the code id.
            this.Invoke("setLifeCycleDateList", new object[] {
                        lifeCycleCodeID,
                        lifeCycleDateList});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setLifeCycleDate(long lifeCycleCodeID, long attributeID)
        {
            // Sends a single attribute id; deleteLifeCycleDate takes the same pair in the same
            // order.
            this.Invoke("setLifeCycleDate", new object[] {
                        lifeCycleCodeID,
                        attributeID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getLifeCycleDateList(long lifeCycleCodeID)
        {
            // The reply is the server's date list for the code, as a string.
            object[] results = this.Invoke("getLifeCycleDateList", new object[] {
                        lifeCycleCodeID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteLifeCycleDate(long lifeCycleCodeID, long attributeID)
        {
            // The counterpart of setLifeCycleDate: the same two longs are sent under a different
            // operation name.
            this.Invoke("deleteLifeCycleDate", new object[] {
                        lifeCycleCodeID,
                        attributeID});
        }
    }
}
