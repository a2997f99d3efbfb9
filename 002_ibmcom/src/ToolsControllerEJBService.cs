namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="ToolsControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class ToolsControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// Every operation in this class is marked SoapHeader("irmHeader", In), so this object is
        /// serialized into each outgoing request. The attribute finds it by this exact field name,
        /// so renaming the field without editing every attribute breaks message building. Because
        /// the field is public, a caller can change serviceId between calls, and the next request
        /// carries the new value.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// The only constructor, so a proxy never exists without an endpoint and a header. Neither
        /// argument is validated here, so a bad value shows up only when the first operation calls
        /// Invoke.
        /// </summary>
        public ToolsControllerEJBService(string serviceId, string url)
        {
            this.Url = url;
            // A fresh header is built for each proxy instance, so two proxies created with
            // different service ids never share header state.
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

    /// <summary>
    /// Sends the extension definition as one string and returns the long from the reply. Element 0
    /// of the results holds the deserialized return value, and this cast unboxes it.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addExtension(
                string xmlString) {
            // The array must list the arguments in the order of the method's parameters, because
            // Invoke serializes them against this method's signature.
            object[] results = this.Invoke("addExtension", new object[1] { xmlString });
            return ((long)(results[0]));
    }
    
        /// <summary>
        /// A void operation: Invoke still returns an array, but nothing is read from it. Success is
        /// signalled only by Invoke returning without an exception.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
            [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteExtension(
                long extensionID) {
        this.Invoke("deleteExtension", new object[] { extensionID});
    }
    
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
            [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateExtension(
                string xmlString) {
        this.Invoke("updateExtension", new object[] { xmlString});
    }
    
    /// <summary>
    /// Returns the server's reply as a raw string. Nothing is parsed here, so callers interpret the
    /// content themselves.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionByID(
                long extensionID) {
            object[] results = this.Invoke("getExtensionByID", new object[1] { extensionID });
            // A null element passes through this reference cast as null. The long, int and bool
            // wrappers behave differently: unboxing null throws a NullReferenceException.
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionByName(
                string className) {
            object[] results = this.Invoke("getExtensionByName", new object[1] { className });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionsListByCompDef(
                long compDefID) {
            object[] results = this.Invoke("getExtensionsListByCompDef", new object[1] { compDefID });
            return ((string)(results[0]));
    }

    /// <summary>
    /// A parameterless operation still passes an empty array, one slot per parameter and here zero,
    /// rather than null.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionsList() {
            object[] results = this.Invoke("getExtensionsList", new object[0]);
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// deleteList is forwarded unchanged. Its format is decided by the server, and this proxy does
    /// not check it.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public int deleteAuditList(
                string deleteList) {
            object[] results = this.Invoke("deleteAuditList", new object[1] { deleteList });
            return ((int)(results[0]));
    }

    /// <summary>
    /// purgeClause is sent verbatim, so exactly the string the caller builds reaches the server.
    /// This proxy adds no escaping or validation.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public int purgeAuditEntries(
                string purgeClause) {
            object[] results = this.Invoke("purgeAuditEntries", new object[1] { purgeClause });
            return ((int)(results[0]));
    }
    
    /// <summary>
    /// The parameterless overload keeps the default message name getAuditActionList. The overload
    /// below therefore needs a different MessageName so the two can be told apart within the
    /// binding.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAuditActionList() {
            object[] results = this.Invoke("getAuditActionList", new object[0]);
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// MessageName getAuditActionList1 gives this overload its own identity inside the proxy.
    /// RequestElementName and ResponseElementName keep the wire element names the same as the
    /// parameterless version, so the server sees a getAuditActionList request that differs only in
    /// carrying the xml argument.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com", RequestElementName="getAuditActionList", ResponseElementName="getAuditActionListResponse")]
        [System.Web.Services.WebMethodAttribute(MessageName="getAuditActionList1")]
    public string getAuditActionList(
                string xml) {
            // Invoke looks the operation up by message name, not by C# method name, so this call
            // must say getAuditActionList1. Using getAuditActionList would pick the parameterless
            // overload's metadata.
            object[] results = this.Invoke("getAuditActionList1", new object[1] { xml });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Sends actionList as a single string and expects no return value.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void setAuditActionList(
                string actionList) {
        this.Invoke("setAuditActionList", new object[] { actionList});
    }
    
    /// <summary>
    /// The three arguments are packed in declared order. For example, (12, 3, "x") becomes {12L,
    /// 3L, "x"}, with the ids boxed as long because those parameters are long.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addAuditEntry(
                long filePlanComponentId, 
                long auditActionId, 
                string message) {
        this.Invoke("addAuditEntry", new object[] { filePlanComponentId, auditActionId, message});
    }
    
    /// <summary>
    /// Returns the long carried in the server's reply, unboxed from element 0.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addAutoClassifyRule(
                string AutoClassifyRuleXML) {
            object[] results = this.Invoke("addAutoClassifyRule", new object[1] { AutoClassifyRuleXML });
            return ((long)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteAutoClassifyRule(
                long autoClassifyRuleID) {
        this.Invoke("deleteAutoClassifyRule", new object[] { autoClassifyRuleID});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAutoClassifyRuleByID(
                long autoClassifyRuleID) {
            object[] results = this.Invoke("getAutoClassifyRuleByID", new object[1] { autoClassifyRuleID });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAutoClassifyRuleList() {
            object[] results = this.Invoke("getAutoClassifyRuleList", new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAutoClassifyRuleListByFilePlanCompDefID(
                long filePlanCompDefinitionID) {
            object[] results = this.Invoke("getAutoClassifyRuleListByFilePlanCompDefID", new object[1] { filePlanCompDefinitionID });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// The rule id and the rule XML go to the server as two separate RPC parameters, in that order.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateAutoClassifyRule(
                long autoClassifyRuleID, 
                string autoClassifyRuleXML) {
        this.Invoke("updateAutoClassifyRule", new object[] { autoClassifyRuleID, autoClassifyRuleXML});
    }
    

    /// <summary>
    /// A void operation, so a rejected rule pattern can only be reported through a SOAP fault,
    /// which Invoke raises as an exception. A normal return means no fault came back.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void validateAutoClassifyRule(
                long filePlanCompDefinitionID, 
                string rulePatternXML) {
        this.Invoke("validateAutoClassifyRule", new object[] { filePlanCompDefinitionID, rulePatternXML});
    }
    

    /// <summary>
    /// Returns the version string exactly as received, with no parsing or comparison here.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getDatabaseVersion() {
            object[] results = this.Invoke("getDatabaseVersion", new object[0]);
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Unlike validateAutoClassifyRule, the outcome comes back as a bool result rather than only
    /// through an exception.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public bool isPatternValid(
                string pattern) {
            object[] results = this.Invoke("isPatternValid", new object[1] { pattern });
            return ((bool)(results[0]));
    }
    
    /// <summary>
    /// Sends pattern and value as two string parameters and unboxes element 0 to bool. A null
    /// result therefore throws instead of defaulting to false.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public bool isPatternValueValid(
                string pattern, 
                string value) {
            object[] results = this.Invoke("isPatternValueValid", new object[2] { pattern, value });
            return ((bool)(results[0]));
    }
    }
}
