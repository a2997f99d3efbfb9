/*
 * Tests login, password change, host login, re-login and logout through Factory, each on a new
 * RecordsServer. Records last for the server's whole life, so an id added under one login can
 * still be read under the next. ServiceIds are tied to one session and one controller, and stop
 * working when that session is logged out. The server remembers one password per user name, so
 * after a change the old password faults.
 */
using System.Web.Services.Protocols;
using ibm.com;
using Stubs;
using Xunit;

// The session jobs of Factory, and the rules that its logins and logout rest on.
public class SessionTests : StandIn {
    const string Secret = "<classification>secret</classification>";

    [Fact]
    public void ServerFactsBeforeLogin() {
        // Data sources come back in the order StandIn gave the server, and neither call needs a
        // session.
        Assert.Equal("<list><dataSource>RECORDS</dataSource><dataSource>ARCHIVE</dataSource></list>", factory.getDataSourceList());
        Assert.Equal(RecordsServer.Version, factory.getEngineVersion());
    }

    [Fact]
    public void LoginLogoutAndReLogin() {
        factory.login("jane", "one", DataSource, "desk", "en");
        Assert.Equal(DataSource, factory.getCurrentDataSource());
        SecurityManagementControllerEJBService first = factory.getSecurityManagementController();
        long id = first.addSecurityClassification(Secret);
        ClientControllerEJBService serialized = new ClientControllerEJBService(factory.getSerializedClientController(),
            "http://127.0.0.1:" + port + "/IRMWebServices/services/ClientControllerEJB");
        Assert.NotEqual(first.irmHeader.serviceId, serialized.getSecurityManagementControllerAsString());
        factory.logout();
        Assert.Throws<SoapException>(() => first.getSecurityClassificationByID(id));
        factory.loginAndUpdatePassword("jane", "one", "two", DataSource, "desk", "en");
        factory.reLogin();
        // The classification added under the first session is still there, because records outlive
        // sessions.
        Assert.Equal(Secret, factory.getSecurityManagementController().getSecurityClassificationByID(id));
        factory.hostLogin("jane-ext", "hostA", "jane", "hostpw", Archive, "<groups/>", "en");
        Assert.Equal(Archive, factory.getCurrentDataSource());
    }

    [Fact]
    public void ReLoginAfterHostLoginLogsInByHostAgain() {
        factory.login("jane", "one", DataSource, "desk", "en");
        LoginManagerEJBService loginManager = new LoginManagerEJBService("http://127.0.0.1:" + port + "/IRMWebServices/services/LoginManagerEJB");
        // The password is changed through a separate proxy, not through factory, so factory never
        // sees the new one.
        loginManager.integrationLoginAndUpdatePassword("jane", "one", "two", DataSource, "desk", "en");
        factory.hostLogin("jane-ext", "hostA", "jane", "hostpw", Archive, "<groups/>", "en");
        factory.reLogin(); // a login as jane with the password "one" would be refused
        Assert.Equal(Archive, factory.getCurrentDataSource());
        factory.login("jane", "two", DataSource, "desk", "en");
        loginManager.integrationLoginAndUpdatePassword("jane", "two", "three", DataSource, "desk", "en");
        Assert.Throws<SoapException>(() => factory.reLogin()); // as jane with "two" again, not by host
    }

    [Fact]
    public void ReLoginAfterPasswordChangeUsesTheNewPassword() {
        factory.loginAndUpdatePassword("jane", "one", "two", DataSource, "desk", "en");
        factory.reLogin();
        // The server now holds two for this user, so the old password faults.
        Assert.Throws<SoapException>(() => factory.login("jane", "one", DataSource, "desk", "en"));
    }

    [Fact]
    public void LoginToAnUnknownDataSourceKeepsTheCurrentOne() {
        factory.login("jane", "one", DataSource, "desk", "en");
        // The server checks the data source before any password and faults on one it was not
        // started with.
        Assert.Throws<SoapException>(() => factory.login("jane", "one", "NOSUCH", "desk", "en"));
        Assert.Equal(DataSource, factory.getCurrentDataSource());
    }

    [Fact]
    public void LogoutOfAClosedSessionClearsTheControllers() {
        factory.login("jane", "one", DataSource, "desk", "en");
        SecurityManagementControllerEJBService before = factory.getSecurityManagementController();
        server.Dispose();
        server = new RecordsServer(port, DataSource); // restarted: it knows no session
        server.Start();
        factory.logout();
        // The restarted server knows no user either, so the old password is accepted and the new
        // session gets fresh serviceIds.
        factory.login("jane", "one", DataSource, "desk", "en");
        SecurityManagementControllerEJBService after = factory.getSecurityManagementController();
        Assert.NotEqual(before.irmHeader.serviceId, after.irmHeader.serviceId);
        Assert.Equal(Secret, after.getSecurityClassificationByID(after.addSecurityClassification(Secret)));
    }

    [Fact]
    public void LogoutWhenTheServerIsGone() {
        factory.login("jane", "one", DataSource, "desk", "en");
        server.Dispose();
        // The test passes as long as logout does not throw once the server is closed.
        factory.logout();
    }

    [Fact]
    public void ControllersAreKeptWithinOneLogin() {
        factory.login("jane", "one", DataSource, "desk", "en");
        QueryControllerEJBService first = factory.getQueryController();
        Assert.Same(first, factory.getQueryController());
        factory.login("john", "one", DataSource, "desk", "en");
        // A new login opens a new session, where the server hands out a new serviceId for the same
        // controller.
        Assert.NotEqual(first.irmHeader.serviceId, factory.getQueryController().irmHeader.serviceId);
    }
}
