/*
 * Wraps a remote configuration service as a SOAP client. Each public method puts its arguments in
 * an object array and passes it to the inherited Invoke under its own method name. Where a result
 * is expected, it unboxes the first element of the returned array. The constructor fixes the
 * endpoint URL and a header object holding a service identifier. Every method is marked to send
 * that header, so all calls from one instance carry the same identifier. The operations cover
 * hosts, engine and user configuration values, session values, bar codes and path delimiters, and
 * most results come back as strings.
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
    /// The binding attribute names the SOAP binding and namespace this client uses.
    /// DebuggerStepThrough makes the debugger step over these thin wrappers, and the designer
    /// category keeps the class opening in code view.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="ConfigurationControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class ConfigurationControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {

        /// <summary>
        /// Sent as a SOAP header with every call. The SoapHeader attributes below refer to it by
        /// the string "irmHeader", so renaming the field without changing those strings makes the
        /// proxy fail when its metadata is reflected. Because it is public, changing its serviceId
        /// affects every later call on this instance.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// Sets the inherited Url that Invoke posts to, then creates the header once so that each
        /// method sends the given serviceId. No request is made until a method is called.
        /// </summary>
        public ConfigurationControllerEJBService(string serviceId, string url) {
            this.Url = url;
            this.irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }

        /// <summary>
        /// Direction In means the header travels only in the request and is not read back from the
        /// response. The empty action string and the RPC style with these namespaces shape the
        /// request envelope, and the same pair of attributes is repeated on every method below.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addHost(string host) {
            // Invoke finds this method's attributes by the name passed here, so the string must
            // match the C# method name exactly. With RPC style, the parameter names become element
            // names in the request. A SOAP fault surfaces as SoapException and a transport failure
            // as WebException; neither is caught here.
            object[] results = this.Invoke("addHost", new object[] {
                        host});
            // The first element of the result array is the return value. The cast unboxes it and
            // throws InvalidCastException if the response carried a different type.
            return ((long)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateHost(long hostId, string host) {
            // Void calls still go through Invoke and wait for the response. The values in the
            // array must follow the parameter order, because each position is sent under the
            // matching parameter's name.
            this.Invoke("updateHost", new object[] {
                        hostId,
                        host});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteHost(long hostID) {
            this.Invoke("deleteHost", new object[] {
                        hostID});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updateHostPassword(long hostID, string currentPassword, string newPassword) {
            // The current and new values are sent together in one request, and the client checks
            // neither of them.
            this.Invoke("updateHostPassword", new object[] {
                        hostID,
                        currentPassword,
                        newPassword});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long getHostIDByHostName(string hostName) {
            // Returns the number the server gives for the name, unboxed to long in the same way as
            // addHost.
            object[] results = this.Invoke("getHostIDByHostName", new object[] {
                        hostName});
            return ((long)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getHostList() {
            // Methods without parameters pass an empty array rather than null. Casting the first
            // element to string accepts a null element without error.
            object[] results = this.Invoke("getHostList", new object[0]);
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getHostByID(long hostID) {
            object[] results = this.Invoke("getHostByID", new object[] {
                        hostID});
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getEngineConfigValueList() {
            object[] results = this.Invoke("getEngineConfigValueList", new object[0]);
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getEngineConfigValue(System.String key, int type) {
            // Engine configuration entries are addressed by the key and the integer type together.
            // The get, set and delete calls for engine values all send that pair in the same
            // order.
            object[] results = this.Invoke("getEngineConfigValue", new object[] {
                        key,
                        type});
            return ((System.String)(results[0]));
        }

        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setEngineConfigValue(System.String key, int type, System.String value) {
            // The value is sent as a third argument after the key and type, and nothing is
            // returned to confirm it.
            this.Invoke("setEngineConfigValue", new object[] {
                        key,
                        type,
                        value});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteEngineConfigValue(System.String key, int type) {
            this.Invoke("deleteEngineConfigValue", new object[] {
                        key,
                        type});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getPartialEngineConfigValueList(System.String xmlString) {
            // The filter goes out as one string argument, and any parsing of it happens on the
            // server.
            object[] results = this.Invoke("getPartialEngineConfigValueList", new object[] {
                        xmlString});
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getUserConfigListByUser(long userID, System.String pattern) {
            // Sends the user number together with a pattern string, and returns the server's
            // single string result unchanged.
            object[] results = this.Invoke("getUserConfigListByUser", new object[] {
                        userID,
                        pattern});
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getUserConfigValue(long userID, System.String key) {
            object[] results = this.Invoke("getUserConfigValue", new object[] {
                        userID,
                        key});
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deleteUserConfigValue(long userID, System.String key) {
            this.Invoke("deleteUserConfigValue", new object[] {
                        userID,
                        key});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getEffectiveUserConfigValue(long userID, System.String key) {
            // Takes the same arguments as getUserConfigValue but calls a separate remote
            // operation; the client merges no values itself.
            object[] results = this.Invoke("getEffectiveUserConfigValue", new object[] {
                        userID,
                        key});
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long setUserConfigValue(long userID, System.String key, System.String value) {
            // Unlike the engine setter, this call returns a long, unboxed from the first result
            // element.
            object[] results = this.Invoke("setUserConfigValue", new object[] {
                        userID,
                        key,
                        value});
            return ((long)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getNextBarCode() {
            // Takes no arguments. Each call is a separate remote request, and nothing is cached
            // here.
            object[] results = this.Invoke("getNextBarCode", new object[0]);
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setFullPathDelimiters(System.String strLevelDelimiter, System.String strFullPathDelimiter, System.String strPrefixDelimiter, System.String emptyCodeDelimiter, System.String strPartitionDelimiter) {
            // The five delimiter strings travel as positional arguments. Swapping their order in
            // the array would send each value under the wrong parameter name.
            this.Invoke("setFullPathDelimiters", new object[] {
                        strLevelDelimiter,
                        strFullPathDelimiter,
                        strPrefixDelimiter,
                        emptyCodeDelimiter,
                        strPartitionDelimiter});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void resetHostPassword(long hostID, System.String newPassword) {
            this.Invoke("resetHostPassword", new object[] {
                        hostID,
                        newPassword});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getUserSessionValue(System.String key) {
            // Session values are keyed only by a string; apart from the key, the request carries
            // only the header's serviceId.
            object[] results = this.Invoke("getUserSessionValue", new object[] {
                        key});
            return ((System.String)(results[0]));
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setUserSessionValue(System.String key, System.String value) {
            this.Invoke("setUserSessionValue", new object[] {
                        key,
                        value});
        }
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public System.String getHostCapabilities(long hostId) {
            // Like the other string-returning wrappers, this one casts the first result element to
            // string.
            object[] results = this.Invoke("getHostCapabilities", new object[] {
                        hostId});
            return ((System.String)(results[0]));
        }
    }
}
