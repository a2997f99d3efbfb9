/*
 * Client proxy for a SOAP login service. It lists data sources, reports the engine version and
 * performs three kinds of login, each returning the server's string. No method attaches a SOAP
 * header, so unlike LifeCycleDesignControllerEJBService these calls need no service id. Every
 * argument, credentials included, is forwarded unchanged in the SOAP body. Every result is element
 * 0 of Invoke's reply cast to string, so a missing value becomes null.
 */
namespace ibm.com
{
	[global::System.Diagnostics.DebuggerStepThroughAttribute()]
	[global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.Web.Services.WebServiceBindingAttribute(Name = "LoginManagerEJBSoapBinding", Namespace = "http://ibm.com")]
    public class LoginManagerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol
    {
    	/// <summary>
    	/// Only the endpoint is set; with no header field, nothing else needs preparing before the
    	/// first call.
    	/// </summary>
    	public LoginManagerEJBService(string url)
		{
			this.Url = url;
		}
		
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getDataSourceList()
        {
            object[] results = this.Invoke("getDataSourceList", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string integrationLogin(string username, string password, string datasource, string host, string languageCode)
        {
            // The password is placed in the SOAP body as given, so protection in transit depends
            // on the scheme of Url, not on this code.
            object[] results = this.Invoke("integrationLogin", new object[] {
                        username,
                        password,
                        datasource,
                        host,
                        languageCode});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getEngineVersion()
        {
            object[] results = this.Invoke("getEngineVersion", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string integrationHostLogin(string extUserId, string hostName, string hostUserName, string hostPassword, string database, string groupListXML, string languageCode)
        {
            // Seven strings go out in signature order, including the host password and a group
            // list passed as XML; Invoke matches them by position.
            object[] results = this.Invoke("integrationHostLogin", new object[] {
                        extUserId,
                        hostName,
                        hostUserName,
                        hostPassword,
                        database,
                        groupListXML,
                        languageCode});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string integrationLoginAndUpdatePassword(string username, string oldPassword, string newPassword, string datasource, string host, string languageCode)
        {
            // The old and new passwords travel together in one request, and the reply string is
            // returned without inspection.
            object[] results = this.Invoke("integrationLoginAndUpdatePassword", new object[] {
                        username,
                        oldPassword,
                        newPassword,
                        datasource,
                        host,
                        languageCode});
            return ((string)(results[0]));
        }
    }
}
