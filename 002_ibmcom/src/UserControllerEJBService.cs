/*
 * Client-side SOAP proxy for a remote user and group controller. The constructor fixes the
 * endpoint and creates a per-instance header carrying the service id. Every operation packs its
 * arguments in declared order, calls the inherited Invoke, and unboxes or casts element 0 of the
 * returned array. Lookups take either an id, an external id plus a host id, or a host name plus a
 * name, and several also take a checkAccess flag that is forwarded untouched. List queries pass a
 * filter, a block start and a block size straight to the server. Nothing is cached, so every call
 * is a separate request.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="UserControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class UserControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// Every operation below names this field in SoapHeader("irmHeader", In), so its current
        /// contents go out with each request. A serviceId changed after construction applies from
        /// the next call on.
        /// </summary>
        public IRMHeader irmHeader;
        /// <summary>
        /// Requires both the service id and the endpoint up front, and checks neither. A bad url
        /// surfaces only when an operation calls Invoke.
        /// </summary>
        public UserControllerEJBService(string serviceId, string url)
        {
            this.Url = url;
            // The header is owned by this instance, so changing it affects no other proxy.
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
        
    /// <summary>
    /// Takes no arguments and returns the long from the reply. Its bits are not interpreted here.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long getUserActionMask() {
            object[] results = this.Invoke("getUserActionMask", new object[0]);
            return ((long)(results[0]));
    }
    
    /// <summary>
    /// Parameterless, so an empty argument array is passed. The long result is unboxed from element
    /// 0, and a null result would throw.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long getUserId() {
            object[] results = this.Invoke("getUserId", new object[0]);
            return ((long)(results[0]));
    }
    
    /// <summary>
    /// A void operation: an unknown or refused user id can only surface as an exception raised by
    /// Invoke.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteUser(
                long userId) {
        this.Invoke("deleteUser", new object[] { userId});
    }
    
    /// <summary>
    /// Sends the user definition as one XML string and returns the long from the server's reply.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addUser(
                string userXML) {
            object[] results = this.Invoke("addUser", new object[1] { userXML });
            return ((long)(results[0]));
    }
    
    /// <summary>
    /// checkAccess is sent as a boolean RPC parameter after userId. This proxy makes no access
    /// decision itself and only forwards the flag.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserById(
                long userId, 
                bool checkAccess) {
            object[] results = this.Invoke("getUserById", new object[2] { userId, checkAccess });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Packs the arguments as {extUserId, hostId, checkAccess}. For example, ("u1", 7, true) is
    /// sent as {"u1", 7L, true}.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserByExternalUserId(
                string extUserId, 
                long hostId, 
                bool checkAccess) {
            object[] results = this.Invoke("getUserByExternalUserId", new object[3] { extUserId, hostId, checkAccess });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Both leading parameters are strings, so swapping hostName and userName at a call site still
    /// compiles but sends them in the wrong positions.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserByName(
                string hostName, 
                string userName, 
                bool checkAccess) {
            object[] results = this.Invoke("getUserByName", new object[3] { hostName, userName, checkAccess });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// The four values are forwarded unchanged. For example, (false, "", 0, 50) sends exactly
    /// {false, "", 0, 50}. No bounds are checked here, so zero or negative block values reach the
    /// server as given.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserList(
                bool fromIRM, 
                string filter, 
                int blockStart, 
                int blockSize) {
            object[] results = this.Invoke("getUserList", new object[4] { fromIRM, filter, blockStart, blockSize });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Uses the same filter and paging pair as getUserList, but scopes the list by a group id
    /// instead of the fromIRM flag.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserListByGroupId(
                long groupId, 
                string filter, 
                int blockStart, 
                int blockSize) {
            object[] results = this.Invoke("getUserListByGroupId", new object[4] { groupId, filter, blockStart, blockSize });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// The member list travels as one XML string. Its structure is defined by the server, and this
    /// proxy does not check it.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addUserGroupMemberList(
                string xml) {
        this.Invoke("addUserGroupMemberList", new object[] { xml});
    }
    
    /// <summary>
    /// Sends only the user id and the new password. updateUserPassword, below, also sends the old
    /// password.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void resetUserPassword(
                long userId, 
                string password) {
        this.Invoke("resetUserPassword", new object[] { userId, password});
    }
    
    /// <summary>
    /// The three values are packed as {userId, oldPassword, newPassword}. The two password strings
    /// share a type, so their order at the call site is not checked by the compiler.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateUserPassword(
                long userId, 
                string oldPassword, 
                string newPassword) {
        this.Invoke("updateUserPassword", new object[] { userId, oldPassword, newPassword});
    }
    
    /// <summary>
    /// The user id and the user XML go out as two separate parameters, in that order.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateUser(
                long userId, 
                string userXML) {
        this.Invoke("updateUser", new object[] { userId, userXML});
    }
    
    /// <summary>
    /// The mirror of addUserGroupMemberList: one XML string, with no return value.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteUserGroupMemberList(
                string xml) {
        this.Invoke("deleteUserGroupMemberList", new object[] { xml});
    }
    
    /// <summary>
    /// Same pattern as getUserById: the id and the checkAccess flag are forwarded, and the reply
    /// string is returned unparsed.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupById(
                long groupId, 
                bool checkAccess) {
            object[] results = this.Invoke("getGroupById", new object[2] { groupId, checkAccess });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Packs {extGroupId, hostId, checkAccess}. As with users, the external id is resolved together
    /// with a host id.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupByExternalGroupId(
                string extGroupId, 
                long hostId, 
                bool checkAccess) {
            object[] results = this.Invoke("getGroupByExternalGroupId", new object[3] { extGroupId, hostId, checkAccess });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// hostName and groupName are both strings, so their positions must follow this declaration
    /// exactly.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupByName(
                string hostName, 
                string groupName, 
                bool checkAccess) {
            object[] results = this.Invoke("getGroupByName", new object[3] { hostName, groupName, checkAccess });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Adds an int groupType after the paging pair. The five values are sent in this order, so
    /// groupType sits at index 4 of the array.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupList(
                bool fromIRM, 
                string filter, 
                int blockStart, 
                int blockSize, 
                int groupType) {
            object[] results = this.Invoke("getGroupList", new object[5] { fromIRM, filter, blockStart, blockSize, groupType });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Takes only a user id, with no filter or paging values, and returns the server's string
    /// unchanged.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupListByUserId(
                long userId) {
            object[] results = this.Invoke("getGroupListByUserId", new object[1] { userId });
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Sends the group definition as XML and returns the long from the reply.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addGroup(
                string groupXML) {
            object[] results = this.Invoke("addGroup", new object[1] { groupXML });
            return ((long)(results[0]));
    }
    
    /// <summary>
    /// A void operation: a failure comes back only as an exception from Invoke.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteGroup(
                long groupId) {
        this.Invoke("deleteGroup", new object[] { groupId});
    }
    
    /// <summary>
    /// The group id and the group XML are sent as two separate parameters, in that order.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateGroup(
                long groupId, 
                string groupXML) {
        this.Invoke("updateGroup", new object[] { groupId, groupXML});
    }
    
    /// <summary>
    /// Sends the group list and a separate field description as two strings, in that order. The
    /// method is void, so it returns nothing about the groups it adds.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addGroupList(
                string groupListXml, 
                string groupFieldXml) {
        this.Invoke("addGroupList", new object[] { groupListXml, groupFieldXml});
    }
    
    /// <summary>
    /// A separate server operation from getEffectiveUserLocale. This proxy does not derive either
    /// one from the other.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserLocale() {
            object[] results = this.Invoke("getUserLocale", new object[0]);
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// The locale is sent as a plain string, with no format check here.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void setUserLocale(
                string locale) {
     this.Invoke("setUserLocale", new object[] { locale});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getEffectiveUserLocale() {
            object[] results = this.Invoke("getEffectiveUserLocale", new object[0]);
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// Returns the server's time-zone string unchanged. The proxy does no conversion.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getEffectiveUserTimeZone() {
            object[] results = this.Invoke("getEffectiveUserTimeZone", new object[0]);
            return ((string)(results[0]));
    }
    
    /// <summary>
    /// The time zone is forwarded as a plain string, with no format check here.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void setUserTimeZone(
                string timeZone) {
        this.Invoke("setUserTimeZone", new object[] { timeZone});
    }
    
    /// <summary>
    /// Works like addGroupList for users: the user list XML and the field description XML are sent
    /// in that order, and nothing is returned.
    /// </summary>
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addUserList(
                string userListXml, 
                string userFieldXml) {
        this.Invoke("addUserList", new object[] { userListXml, userFieldXml});
    }
    }
}
