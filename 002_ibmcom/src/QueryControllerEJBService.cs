/*
 * Calls a remote SOAP service to create, read, update, delete and run stored queries and report
 * layouts, to set or remove their user and group lists, and to fetch report objects, report
 * columns and a printable version. Each method passes its arguments, in signature order, to the
 * inherited Invoke under the operation's name. Value-returning methods cast the first returned
 * element, while the void ones discard the reply, so their only failure signal is an exception
 * thrown from Invoke. A single IRMHeader, built in the constructor with the service id, is sent as
 * an inbound SOAP header on every request, so all calls on one instance share it.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    
    
    /// <summary>
    /// Binds the RPC methods to the named SOAP binding and XML namespace; the debugger attribute
    /// keeps step-into from entering these wrappers.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="QueryControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class QueryControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Named by every method's SoapHeader attribute with direction In, so its current value is
        /// serialized into each outgoing request and never updated from replies; edits between
        /// calls affect all later requests.
        /// </summary>
        public IRMHeader irmHeader;
        
        /// <summary>
        /// Sets the endpoint and the header's service id from the caller, with no defaults and no
        /// validation, so a null or empty value is sent as given.
        /// </summary>
        public QueryControllerEJBService(string serviceId, string url)
        {
            this.Url = url;    
            this.irmHeader = new IRMHeader();
            this.irmHeader.serviceId = serviceId;
        }

        /// <summary>
        /// Empty SOAPAction, RPC style; Invoke finds this method's metadata through the string it
        /// receives, so the operation string and the C# method name must match.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string runQuery(string strFieldsXML, int queryResultOption) {
            // strFieldsXML travels as a plain string, so any XML inside it is escaped as text
            // within the request element rather than embedded as markup; queryResultOption is
            // passed through with no range check.
            object[] results = this.Invoke("runQuery", new object[] {
                        strFieldsXML,
                        queryResultOption});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string runQueryById(long lQueryID, int queryResultOption) {
            // Runs by id instead of by an XML field set, taking the same result option as
            // runQuery.
            object[] results = this.Invoke("runQueryById", new object[] {
                        lQueryID,
                        queryResultOption});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getReportObjectsList(int objecType) {
            // The element sent is named objecType, after this parameter, so renaming the parameter
            // changes what the server receives.
            object[] results = this.Invoke("getReportObjectsList", new object[] {
                        objecType});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getReportColumnsList(long definitionId) {
            // The single long is sent as is; the reply is returned as one unparsed string.
            object[] results = this.Invoke("getReportColumnsList", new object[] {
                        definitionId});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addQuery(string strFieldsXML) {
            // The reply element is unboxed as long, so a null or differently typed value throws
            // instead of yielding 0.
            object[] results = this.Invoke("addQuery", new object[] {
                        strFieldsXML});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setUserGroupListToQuery(long lQueryID, string strXmlList) {
            // The reply is not read, so success means only that Invoke returned without throwing;
            // a SOAP fault from the server arrives as an exception.
            this.Invoke("setUserGroupListToQuery", new object[] {
                        lQueryID,
                        strXmlList});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteQuery(long lQueryID) {
            // Like the other void calls here, nothing is returned and no result is checked;
            // failure is visible only as an exception.
            this.Invoke("deleteQuery", new object[] {
                        lQueryID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteUserGroupListFromQuery(long lQueryID, string strXmlList) {
            // Same argument pair as setUserGroupListToQuery, so the two differ only in the
            // operation name passed to Invoke.
            this.Invoke("deleteUserGroupListFromQuery", new object[] {
                        lQueryID,
                        strXmlList});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getQueryById(long lQueryID) {
            // Returns the server's reply string as is; null stays null through the cast.
            object[] results = this.Invoke("getQueryById", new object[] {
                        lQueryID});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getQueryList(string strFiltersXML) {
            // The filter XML is sent as escaped text, not parsed here, so its format is checked
            // only by the server.
            object[] results = this.Invoke("getQueryList", new object[] {
                        strFiltersXML});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateQuery(long lQueryID, string strImage) {
            // strImage is forwarded as a string with no parsing; the void result means an
            // unchanged or unknown id is reported only if the server faults.
            this.Invoke("updateQuery", new object[] {
                        lQueryID,
                        strImage});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getUserGroupListForQuery(long lQueryID, int usrGrpTyp, string filter, int blockStart, int blockSize) {
            // Five values in fixed order: id, type, filter, then the paging pair, which is
            // forwarded untouched with no bounds check.
            object[] results = this.Invoke("getUserGroupListForQuery", new object[] {
                        lQueryID,
                        usrGrpTyp,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getQueryListForUser(long lUserID) {
            // One long in, one unparsed string out.
            object[] results = this.Invoke("getQueryListForUser", new object[] {
                        lUserID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addReportLayout(string fieldsXML) {
            // As with addQuery, unboxing the reply as long throws on a null or mistyped element.
            object[] results = this.Invoke("addReportLayout", new object[] {
                        fieldsXML});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setUserGroupListToReportLayout(long reportLayoutID, string strXmlList) {
            // Report-layout counterpart of setUserGroupListToQuery; the reply is discarded.
            this.Invoke("setUserGroupListToReportLayout", new object[] {
                        reportLayoutID,
                        strXmlList});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteReportLayout(long reportLayoutID) {
            // A void call, so only an exception signals failure.
            this.Invoke("deleteReportLayout", new object[] {
                        reportLayoutID});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteUserGroupListFromReportLayout(long lReportLayoutID, string strXmlList) {
            // This parameter is named lReportLayoutID while sibling methods use reportLayoutID,
            // and the element names on the wire follow these names, so they differ per operation.
            this.Invoke("deleteUserGroupListFromReportLayout", new object[] {
                        lReportLayoutID,
                        strXmlList});
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getReportLayoutById(long lReportLayoutID) {
            // The reply string is returned uncast beyond string, so any structure in it is left to
            // the caller.
            object[] results = this.Invoke("getReportLayoutById", new object[] {
                        lReportLayoutID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getReportLayoutList() {
            // The empty array matches the method's zero parameters, since Invoke takes one entry
            // per parameter.
            object[] results = this.Invoke("getReportLayoutList", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateReportLayout(long lReportLayoutID, string fieldsXML) {
            // The layout XML is sent as escaped text; the reply is ignored.
            this.Invoke("updateReportLayout", new object[] {
                        lReportLayoutID,
                        fieldsXML});
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getReportLayoutListForUser(long lUserID, long lFilePlanComponentDefinitionID) {
            // User id goes first and definition id second; both are long, so swapping the
            // arguments would still serialize.
            object[] results = this.Invoke("getReportLayoutListForUser", new object[] {
                        lUserID,
                        lFilePlanComponentDefinitionID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getReportLayoutListForFilePlanComponentDefinition(long lFilePlanComponentDefinitionID) {
            // Same lookup as getReportLayoutListForUser without the user id.
            object[] results = this.Invoke("getReportLayoutListForFilePlanComponentDefinition", new object[] {
                        lFilePlanComponentDefinitionID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getUserGroupListForReportLayout(long reportLayoutId, int usrGrpTyp, string filter, int blockStart, int blockSize) {
            // Mirrors getUserGroupListForQuery for report layouts, with the same five-value order
            // and untouched paging pair.
            object[] results = this.Invoke("getUserGroupListForReportLayout", new object[] {
                        reportLayoutId,
                        usrGrpTyp,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPrintableVersion(string xml, string reportLt) {
            // Both strings are sent as escaped text, in this order; the result is the reply's
            // first element as a string.
            object[] results = this.Invoke("getPrintableVersion", new object[] {
                        xml,
                        reportLt});
            return ((string)(results[0]));
        }
    }
}
