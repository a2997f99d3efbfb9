/*
 * Keeps one login session against one server address and hands out a SOAP client for each remote
 * controller. A login goes through a login-manager client that is built lazily. The string that
 * login returns becomes the service identifier of a new client-controller client. Each other
 * getter asks that client controller for its own identifier on first use and caches the resulting
 * client. invalidate drops every cached client, so logging out or in again forces all of them to
 * be rebuilt. The stored login arguments let reLogin replay whichever kind of login ran last.
 */
using System.Web.Services.Protocols;
using System.Net;
using ibm.com;

namespace ibm.com {
    /// <summary>
    /// One instance holds one session, and none of its members take locks.
    /// </summary>
    public class Factory {
        private string m_serverNamePort;
        /// <summary>
        /// The plain-login fields are set by login and loginAndUpdatePassword and read by reLogin
        /// and getSerializedClientController. They keep their values after logout.
        /// </summary>
        private string m_username;
        private string m_password;
        private string m_host;
        private string m_languageCode;
        /// <summary>
        /// Set only by hostLogin and read only when reLogin replays a host login.
        /// </summary>
        private string m_extUserId;
        private string m_hostName;
        private string m_hostUserName;
        private string m_hostPassword;
        private string m_groupListXML;

        /// <summary>
        /// Clears all nineteen cached clients, including the login manager and the client
        /// controller. It leaves the stored login arguments and m_datasource untouched. Until a new
        /// client controller is installed, each controller getter throws NullReferenceException.
        /// </summary>
        private void invalidate() {
            m_LoginManager = null;
            m_ClientController = null;
            m_BatchController = null;
            m_ComponentDesignController = null;
            m_ConfigurationController = null;
            m_DefinitionController = null;
            m_FilePlanComponentContentController = null;
            m_FilePlanComponentController = null;
            m_FilePlanDesignController = null;
            m_ImportExportController = null;
            m_LifeCycleDesignController = null;
            m_NavigationController = null;
            m_QueryController = null;
            m_RecordsOperationsController = null;
            m_SecurityController = null;
            m_SecurityManagementController = null;
            m_TemplateController = null;
            m_ToolsController = null;
            m_UserController = null;
        }

        /// <summary>
        /// Null until a login succeeds. invalidate does not reset it, so getCurrentDataSource still
        /// returns the last value after logout.
        /// </summary>
        private string m_datasource = null;
        /// <summary>
        /// Chooses which stored argument set reLogin replays. It starts false, so before any host
        /// login reLogin takes the plain login path.
        /// </summary>
        private bool isHostLogin = false;
        /// <summary>
        /// Each client below is created on first use and cached, and invalidate resets all of them
        /// to null.
        /// </summary>
        private LoginManagerEJBService m_LoginManager = null;
        private ClientControllerEJBService m_ClientController = null;
        private BatchControllerEJBService m_BatchController = null;
        private ComponentDesignControllerEJBService m_ComponentDesignController = null;
        private ConfigurationControllerEJBService m_ConfigurationController = null;
        private DefinitionControllerEJBService m_DefinitionController = null;
        private FilePlanComponentContentControllerEJBService m_FilePlanComponentContentController = null;
        private FilePlanComponentControllerEJBService m_FilePlanComponentController = null;
        private FilePlanDesignControllerEJBService m_FilePlanDesignController = null;
        private ImportExportControllerEJBService m_ImportExportController = null;
        private LifeCycleDesignControllerEJBService m_LifeCycleDesignController = null;
        private NavigationControllerEJBService m_NavigationController = null;
        private QueryControllerEJBService m_QueryController = null;
        private RecordsOperationsControllerEJBService m_RecordsOperationsController = null;
        private SecurityControllerEJBService m_SecurityController = null;
        private SecurityManagementControllerEJBService m_SecurityManagementController = null;
        private TemplateControllerEJBService m_TemplateController = null;
        private ToolsControllerEJBService m_ToolsController = null;
        private UserControllerEJBService m_UserController = null;

        /// <summary>
        /// Stores the address only; no request is made until a method needs a client.
        /// </summary>
        public Factory(string serverNamePort) {
            m_serverNamePort = serverNamePort;
        }

        /// <summary>
        /// Created on first need and reused afterwards. Because invalidate also clears it, the next
        /// login builds a fresh one.
        /// </summary>
        private LoginManagerEJBService getLoginManager() {
            if (m_LoginManager == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/LoginManagerEJB";
                m_LoginManager = new LoginManagerEJBService(url);
            }
            return m_LoginManager;
        }

        /// <summary>
        /// The serviceId comes from a login call that is evaluated before this method runs. If that
        /// call throws, invalidate never happens and the old clients stay in place. After
        /// invalidate, the new client controller is the only cached client.
        /// </summary>
        private void initClientController(string serviceId) {
            string url = "http://" + m_serverNamePort + "/IRMWebServices/services/ClientControllerEJB";
            invalidate();
            m_ClientController = new ClientControllerEJBService(serviceId, url);
        }

        public string getCurrentDataSource() {
            return m_datasource;
        }

        /// <summary>
        /// Uses only the login manager, so it works before any login.
        /// </summary>
        public string getDataSourceList() {
            return getLoginManager().getDataSourceList();
        }

        public string getEngineVersion() {
            return getLoginManager().getEngineVersion();
        }

        /// <summary>
        /// Asks the server to end the session only if a client controller exists. SOAP faults and
        /// network errors are swallowed so that local state is still cleared. Any other exception
        /// propagates and skips invalidate.
        /// </summary>
        public void logout() {
            if (m_ClientController != null) {
                try {
                    m_ClientController.logout();
                }
                catch (SoapException) {
                }
                catch (WebException) {
                }
            }
            invalidate();
        }

        /// <summary>
        /// Logs out first, then replays the last login with the stored arguments. If no login has
        /// run, those fields are null and are passed as null.
        /// </summary>
        public void reLogin() {
            logout();
            if (isHostLogin) {
                hostLogin(m_extUserId, m_hostName, m_hostUserName, m_hostPassword, m_datasource, m_groupListXML, m_languageCode);
            } else {
                login(m_username, m_password, m_datasource, m_host, m_languageCode);
            }
        }

        /// <summary>
        /// Makes a fresh integrationLogin with the stored plain-login arguments and returns its
        /// string without installing it, so the cached clients are untouched. After a host login,
        /// these fields hold whatever an earlier plain login left, or null.
        /// </summary>
        public string getSerializedClientController() {
            return getLoginManager().integrationLogin(m_username, m_password, m_datasource, m_host, m_languageCode);
        }

        /// <summary>
        /// The remote login runs first, and the flag and arguments are stored only after
        /// initClientController returns. A failed login therefore leaves the previous arguments in
        /// place for reLogin.
        /// </summary>
        public void login(string username, string password, string datasource, string host, string languageCode) {
            initClientController(getLoginManager().integrationLogin(username, password, datasource, host, languageCode));
            isHostLogin = false;
            m_username = username;
            m_password = password;
            m_datasource = datasource;
            m_host = host;
            m_languageCode = languageCode;
        }

        /// <summary>
        /// Stores database in m_datasource, so getCurrentDataSource also reports it for host
        /// logins. groupListXML is kept so that reLogin can replay it.
        /// </summary>
        public void hostLogin(string extUserId, string hostName, string hostUserName, string hostPassword, string database, string groupListXML, string languageCode) {
            initClientController(getLoginManager().integrationHostLogin(extUserId, hostName, hostUserName, hostPassword, database, groupListXML, languageCode));            
            isHostLogin = true;
            m_extUserId = extUserId;
            m_hostName = hostName;
            m_hostUserName = hostUserName;
            m_hostPassword = hostPassword;
            m_datasource = database;
            m_groupListXML = groupListXML;
            m_languageCode = languageCode;
        }

        /// <summary>
        /// Remembers newPassword as the password, so a later reLogin does a plain login with the
        /// new value and does not repeat the update.
        /// </summary>
        public void loginAndUpdatePassword(string username, string oldPassword, string newPassword, string datasource, string host, string languageCode) {
            initClientController(getLoginManager().integrationLoginAndUpdatePassword(username, oldPassword, newPassword, datasource, host, languageCode));
            isHostLogin = false;
            m_username = username;
            m_password = newPassword;
            m_datasource = datasource;
            m_host = host;
            m_languageCode = languageCode;
        }

        /// <summary>
        /// Requires a prior successful login, because m_ClientController is read without a null
        /// check. On the first call it fetches this controller's identifier remotely and caches the
        /// client, so later calls make no request.
        /// </summary>
        public BatchControllerEJBService getBatchController() {
            if (m_BatchController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/BatchControllerEJB";
                string serviceId = m_ClientController.getBatchControllerAsString();
                m_BatchController = new BatchControllerEJBService(serviceId, url);
            }
            return m_BatchController;
        }
        /// <summary>
        /// Follows the same pattern: a URL from the stored address plus the service path, and an
        /// identifier from the client controller.
        /// </summary>
        public ComponentDesignControllerEJBService getComponentDesignController() {
            if (m_ComponentDesignController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/ComponentDesignControllerEJB";
                string serviceId = m_ClientController.getComponentDesignControllerAsString();
                m_ComponentDesignController = new ComponentDesignControllerEJBService(serviceId, url);
            }
            return m_ComponentDesignController;
        }
        /// <summary>
        /// The returned client sends the identifier fetched here in the header of every call until
        /// invalidate clears this field.
        /// </summary>
        public ConfigurationControllerEJBService getConfigurationController() {
            if (m_ConfigurationController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/ConfigurationControllerEJB";
                string serviceId = m_ClientController.getConfigurationControllerAsString();
                m_ConfigurationController = new ConfigurationControllerEJBService(serviceId, url);
            }
            return m_ConfigurationController;
        }
        /// <summary>
        /// If the remote call for the identifier throws, the field stays null and the next call
        /// retries.
        /// </summary>
        public DefinitionControllerEJBService getDefinitionController() {
            if (m_DefinitionController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/DefinitionControllerEJB";
                string serviceId = m_ClientController.getDefinitionControllerAsString();
                m_DefinitionController = new DefinitionControllerEJBService(serviceId, url);
            }
            return m_DefinitionController;
        }
        /// <summary>
        /// Only the service path and the client-controller method differ from the other getters;
        /// both must name the same controller.
        /// </summary>
        public FilePlanComponentContentControllerEJBService getFilePlanComponentContentController() {
            if (m_FilePlanComponentContentController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/FilePlanComponentContentControllerEJB";
                string serviceId = m_ClientController.getFilePlanComponentContentControllerAsString();
                m_FilePlanComponentContentController = new FilePlanComponentContentControllerEJBService(serviceId, url);
            }
            return m_FilePlanComponentContentController;
        }
        public FilePlanComponentControllerEJBService getFilePlanComponentController() {
            if (m_FilePlanComponentController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/FilePlanComponentControllerEJB";
                string serviceId = m_ClientController.getFilePlanComponentControllerAsString();
                m_FilePlanComponentController = new FilePlanComponentControllerEJBService(serviceId, url);
            }
            return m_FilePlanComponentController;
        }
        /// <summary>
        /// The client is cached per Factory, so callers holding an old reference keep using the old
        /// identifier after a new login.
        /// </summary>
        public FilePlanDesignControllerEJBService getFilePlanDesignController() {
            if (m_FilePlanDesignController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/FilePlanDesignControllerEJB";
                string serviceId = m_ClientController.getFilePlanDesignControllerAsString();
                m_FilePlanDesignController = new FilePlanDesignControllerEJBService(serviceId, url);
            }
            return m_FilePlanDesignController;
        }
        public ImportExportControllerEJBService getImportExportController() {
            if (m_ImportExportController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/ImportExportControllerEJB";
                string serviceId = m_ClientController.getImportExportControllerAsString();
                m_ImportExportController = new ImportExportControllerEJBService(serviceId, url);
            }
            return m_ImportExportController;
        }
        /// <summary>
        /// Two getter calls with no login or logout in between return the same instance.
        /// </summary>
        public LifeCycleDesignControllerEJBService getLifeCycleDesignController() {
            if (m_LifeCycleDesignController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/LifeCycleDesignControllerEJB";
                string serviceId = m_ClientController.getLifeCycleDesignControllerAsString();
                m_LifeCycleDesignController = new LifeCycleDesignControllerEJBService(serviceId, url);
            }
            return m_LifeCycleDesignController;
        }
        public NavigationControllerEJBService getNavigationController() {
            if (m_NavigationController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/NavigationControllerEJB";
                string serviceId = m_ClientController.getNavigationControllerAsString();
                m_NavigationController = new NavigationControllerEJBService(serviceId, url);
            }
            return m_NavigationController;
        }
        /// <summary>
        /// Calling this after logout throws NullReferenceException, because invalidate has cleared
        /// m_ClientController.
        /// </summary>
        public QueryControllerEJBService getQueryController() {
            if (m_QueryController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/QueryControllerEJB";
                string serviceId = m_ClientController.getQueryControllerAsString();
                m_QueryController = new QueryControllerEJBService(serviceId, url);
            }
            return m_QueryController;
        }
        public RecordsOperationsControllerEJBService getRecordsOperationsController() {
            if (m_RecordsOperationsController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/RecordsOperationsControllerEJB";
                string serviceId = m_ClientController.getRecordsOperationsControllerAsString();
                m_RecordsOperationsController = new RecordsOperationsControllerEJBService(serviceId, url);
            }
            return m_RecordsOperationsController;
        }
        /// <summary>
        /// Each getter contacts the server only when its field is null.
        /// </summary>
        public SecurityControllerEJBService getSecurityController() {
            if (m_SecurityController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/SecurityControllerEJB";
                string serviceId = m_ClientController.getSecurityControllerAsString();
                m_SecurityController = new SecurityControllerEJBService(serviceId, url);
            }
            return m_SecurityController;
        }
        public SecurityManagementControllerEJBService getSecurityManagementController() {
            if (m_SecurityManagementController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/SecurityManagementControllerEJB";
                string serviceId = m_ClientController.getSecurityManagementControllerAsString();
                m_SecurityManagementController = new SecurityManagementControllerEJBService(serviceId, url);
            }
            return m_SecurityManagementController;
        }
        /// <summary>
        /// The identifier request goes through the client controller, so a network failure here
        /// surfaces as WebException from that call.
        /// </summary>
        public TemplateControllerEJBService getTemplateController() {
            if (m_TemplateController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/TemplateControllerEJB";
                string serviceId = m_ClientController.getTemplateControllerAsString();
                m_TemplateController = new TemplateControllerEJBService(serviceId, url);
            }
            return m_TemplateController;
        }
        public ToolsControllerEJBService getToolsController() {
            if (m_ToolsController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/ToolsControllerEJB";
                string serviceId = m_ClientController.getToolsControllerAsString();
                m_ToolsController = new ToolsControllerEJBService(serviceId, url);
            }
            return m_ToolsController;
        }
        /// <summary>
        /// After a logout and a new login, this returns a new client bound to the new session's
        /// identifier.
        /// </summary>
        public UserControllerEJBService getUserController() {
            if (m_UserController == null) {
                string url = "http://" + m_serverNamePort + "/IRMWebServices/services/UserControllerEJB";
                string serviceId = m_ClientController.getUserControllerAsString();
                m_UserController = new UserControllerEJBService(serviceId, url);
            }
            return m_UserController;
        }
    }
}
