namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="ToolsControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class ToolsControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        public IRMHeader irmHeader;

        public ToolsControllerEJBService(string serviceId, string url)
        {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addExtension(
                string xmlString) {
            string service = "addExtension";
            object[] results = this.Invoke(service, new object[1] { xmlString });
            return ((long)(results[0]));
    }
    
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
            [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteExtension(
                long extensionID) {
            string service = "deleteExtension";
        this.Invoke(service, new object[] { extensionID});
    }
    
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
            [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateExtension(
                string xmlString) {
            string service = "updateExtension";
        this.Invoke(service, new object[] { xmlString});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionByID(
                long extensionID) {
            string service = "getExtensionByID";
            object[] results = this.Invoke(service, new object[1] { extensionID });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionByName(
                string className) {
            string service = "getExtensionByName";
            object[] results = this.Invoke(service, new object[1] { className });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionsListByCompDef(
                long compDefID) {
            string service = "getExtensionsListByCompDef";
            object[] results = this.Invoke(service, new object[1] { compDefID });
            return ((string)(results[0]));
    }

    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getExtensionsList() {
            string service = "getExtensionsList";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public int deleteAuditList(
                string deleteList) {
            string service = "deleteAuditList";
            object[] results = this.Invoke(service, new object[1] { deleteList });
            return ((int)(results[0]));
    }

    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public int purgeAuditEntries(
                string purgeClause) {
            string service = "purgeAuditEntries";
            object[] results = this.Invoke(service, new object[1] { purgeClause });
            return ((int)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAuditActionList() {
            string service = "getAuditActionList";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com", RequestElementName="getAuditActionList", ResponseElementName="getAuditActionListResponse")]
        [System.Web.Services.WebMethodAttribute(MessageName="getAuditActionList1")]
    public string getAuditActionList(
                string xml) {
            string service = "getAuditActionList1";
            object[] results = this.Invoke(service, new object[1] { xml });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void setAuditActionList(
                string actionList) {
            string service = "setAuditActionList";
        this.Invoke(service, new object[] { actionList});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addAuditEntry(
                long filePlanComponentId, 
                long auditActionId, 
                string message) {
            string service = "addAuditEntry";
        this.Invoke(service, new object[] { filePlanComponentId, auditActionId, message});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addAutoClassifyRule(
                string AutoClassifyRuleXML) {
            string service = "addAutoClassifyRule";
            object[] results = this.Invoke(service, new object[1] { AutoClassifyRuleXML });
            return ((long)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteAutoClassifyRule(
                long autoClassifyRuleID) {
            string service = "deleteAutoClassifyRule";
        this.Invoke(service, new object[] { autoClassifyRuleID});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAutoClassifyRuleByID(
                long autoClassifyRuleID) {
            string service = "getAutoClassifyRuleByID";
            object[] results = this.Invoke(service, new object[1] { autoClassifyRuleID });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAutoClassifyRuleList() {
            string service = "getAutoClassifyRuleList";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getAutoClassifyRuleListByFilePlanCompDefID(
                long filePlanCompDefinitionID) {
            string service = "getAutoClassifyRuleListByFilePlanCompDefID";
            object[] results = this.Invoke(service, new object[1] { filePlanCompDefinitionID });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateAutoClassifyRule(
                long autoClassifyRuleID, 
                string autoClassifyRuleXML) {
            string service = "updateAutoClassifyRule";
        this.Invoke(service, new object[] { autoClassifyRuleID, autoClassifyRuleXML});
    }
    

    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void validateAutoClassifyRule(
                long filePlanCompDefinitionID, 
                string rulePatternXML) {
            string service = "validateAutoClassifyRule";
        this.Invoke(service, new object[] { filePlanCompDefinitionID, rulePatternXML});
    }
    

    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getDatabaseVersion() {
            string service = "getDatabaseVersion";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public bool isPatternValid(
                string pattern) {
            string service = "isPatternValid";
            object[] results = this.Invoke(service, new object[1] { pattern });
            return ((bool)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public bool isPatternValueValid(
                string pattern, 
                string value) {
            string service = "isPatternValueValid";
            object[] results = this.Invoke(service, new object[2] { pattern, value });
            return ((bool)(results[0]));
    }
    }
}
