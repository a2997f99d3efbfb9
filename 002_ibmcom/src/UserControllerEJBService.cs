namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="UserControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class UserControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        public IRMHeader irmHeader;
        public UserControllerEJBService(string serviceId, string url)
        {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
        
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long getUserActionMask() {
            string service = "getUserActionMask";
            object[] results = this.Invoke(service, new object[0]);
            return ((long)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long getUserId() {
            string service = "getUserId";
            object[] results = this.Invoke(service, new object[0]);
            return ((long)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteUser(
                long userId) {
            string service = "deleteUser";
        this.Invoke(service, new object[] { userId});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addUser(
                string userXML) {
            string service = "addUser";
            object[] results = this.Invoke(service, new object[1] { userXML });
            return ((long)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserById(
                long userId, 
                bool checkAccess) {
            string service = "getUserById";
            object[] results = this.Invoke(service, new object[2] { userId, checkAccess });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserByExternalUserId(
                string extUserId, 
                long hostId, 
                bool checkAccess) {
            string service = "getUserByExternalUserId";
            object[] results = this.Invoke(service, new object[3] { extUserId, hostId, checkAccess });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserByName(
                string hostName, 
                string userName, 
                bool checkAccess) {
            string service = "getUserByName";
            object[] results = this.Invoke(service, new object[3] { hostName, userName, checkAccess });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserList(
                bool fromIRM, 
                string filter, 
                int blockStart, 
                int blockSize) {
            string service = "getUserList";
            object[] results = this.Invoke(service, new object[4] { fromIRM, filter, blockStart, blockSize });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserListByGroupId(
                long groupId, 
                string filter, 
                int blockStart, 
                int blockSize) {
            string service = "getUserListByGroupId";
            object[] results = this.Invoke(service, new object[4] { groupId, filter, blockStart, blockSize });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addUserGroupMemberList(
                string xml) {
            string service = "addUserGroupMemberList";
        this.Invoke(service, new object[] { xml});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void resetUserPassword(
                long userId, 
                string password) {
            string service = "resetUserPassword";
        this.Invoke(service, new object[] { userId, password});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateUserPassword(
                long userId, 
                string oldPassword, 
                string newPassword) {
            string service = "updateUserPassword";
        this.Invoke(service, new object[] { userId, oldPassword, newPassword});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateUser(
                long userId, 
                string userXML) {
            string service = "updateUser";
        this.Invoke(service, new object[] { userId, userXML});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteUserGroupMemberList(
                string xml) {
            string service = "deleteUserGroupMemberList";
        this.Invoke(service, new object[] { xml});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupById(
                long groupId, 
                bool checkAccess) {
            string service = "getGroupById";
            object[] results = this.Invoke(service, new object[2] { groupId, checkAccess });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupByExternalGroupId(
                string extGroupId, 
                long hostId, 
                bool checkAccess) {
            string service = "getGroupByExternalGroupId";
            object[] results = this.Invoke(service, new object[3] { extGroupId, hostId, checkAccess });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupByName(
                string hostName, 
                string groupName, 
                bool checkAccess) {
            string service = "getGroupByName";
            object[] results = this.Invoke(service, new object[3] { hostName, groupName, checkAccess });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupList(
                bool fromIRM, 
                string filter, 
                int blockStart, 
                int blockSize, 
                int groupType) {
            string service = "getGroupList";
            object[] results = this.Invoke(service, new object[5] { fromIRM, filter, blockStart, blockSize, groupType });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getGroupListByUserId(
                long userId) {
            string service = "getGroupListByUserId";
            object[] results = this.Invoke(service, new object[1] { userId });
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public long addGroup(
                string groupXML) {
            string service = "addGroup";
            object[] results = this.Invoke(service, new object[1] { groupXML });
            return ((long)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void deleteGroup(
                long groupId) {
            string service = "deleteGroup";
        this.Invoke(service, new object[] { groupId});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void updateGroup(
                long groupId, 
                string groupXML) {
            string service = "updateGroup";
        this.Invoke(service, new object[] { groupId, groupXML});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addGroupList(
                string groupListXml, 
                string groupFieldXml) {
            string service = "addGroupList";
        this.Invoke(service, new object[] { groupListXml, groupFieldXml});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getUserLocale() {
            string service = "getUserLocale";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void setUserLocale(
                string locale) {
            string service = "setUserLocale";
     this.Invoke(service, new object[] { locale});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getEffectiveUserLocale() {
            string service = "getEffectiveUserLocale";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public string getEffectiveUserTimeZone() {
            string service = "getEffectiveUserTimeZone";
            object[] results = this.Invoke(service, new object[0]);
            return ((string)(results[0]));
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void setUserTimeZone(
                string timeZone) {
            string service = "setUserTimeZone";
        this.Invoke(service, new object[] { timeZone});
    }
    
    [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
    public void addUserList(
                string userListXml, 
                string userFieldXml) {
            string service = "addUserList";
        this.Invoke(service, new object[] { userListXml, userFieldXml});
    }
    }
}
