''' <summary>
''' One test a job: each proxy joined as a caller joins it, through its interface where it has one.
''' </summary>
Public Class JobTests
    Inherits StandIn

    ''' <summary>
    ''' Logged-in client controller for this test. Each test gets a fresh instance, so every test
    ''' works in its own session on its own server.
    ''' </summary>
    Private ReadOnly Client As ClientControllerEJBBeanService

    Public Sub New()
        ' The base constructor runs first, so the server is already listening when this login is
        ' sent.
        Client = LogIn()
    End Sub

    <Fact>
    Public Sub LoginManager()
        Dim login As ILoginManagerEJBBeanService = New LoginManagerEJBBeanService() With {.Url = BaseUrl & "LoginManagerEJBBean"}
        ' The server offers exactly one data source, the one the base class started it with.
        Assert.Equal("<list><dataSource>RECORDS</dataSource></list>", login.getDataSourceList())
        ' Each of the three login calls opens its own session and returns that session's id. The
        ' two host logins identify the host once by the number 4 and once by the name hostA.
        Dim sessions() As String = {login.integrationLogin("jane", "one", DataSource, "desk", "en"),
            login.integrationHostLogin("jane-ext", 4L, "hostpw", DataSource, "<groups/>", "en"),
            login.integrationHostLoginByName("jane-ext", "hostA", "hostpw", DataSource, "<groups/>", "en")}
        For Each serviceId As String In sessions
            ' A login's id alone lets a client controller work, whichever login produced it.
            Dim controllers As IClientControllerEJBBeanService = New ClientControllerEJBBeanService() With {.Url = BaseUrl & "ClientControllerEJBBean", .id = Header(serviceId)}
            ' A non-empty user controller id shows that the session behind this login id is open.
            Assert.NotEmpty(controllers.getUserControllerAsString())
        Next
        ' Three distinct ids means that repeating a login for the same user opens a new session
        ' rather than reusing one.
        Assert.Equal(3, sessions.Distinct().Count())
        ' A wrong password is refused by the server, and the proxy raises the fault as a
        ' SoapException.
        Assert.Throws(Of SoapException)(Function() login.integrationLogin("jane", "two", DataSource, "desk", "en"))
        ' The host id parameter is converted to a number in the proxy, so a non-numeric string
        ' fails with InvalidCastException rather than a server fault.
        Assert.Throws(Of InvalidCastException)(Function() login.integrationHostLogin("jane-ext", "host 4", "hostpw", DataSource, "<groups/>", "en"))
    End Sub

    <Fact>
    Public Sub ClientController()
        ' This is the same object as Client, seen through its interface, so logging Client out
        ' below also closes this variable's session.
        Dim controllers As IClientControllerEJBBeanService = Client
        Dim ids() As String = {controllers.getQueryControllerAsString(), controllers.getNavigationControllerAsString(),
            controllers.getFilePlanComponentContentControllerAsString(), controllers.getLifeCycleDesignControllerAsString(),
            controllers.getUserControllerAsString(), controllers.getToolsControllerAsString(),
            controllers.getFilePlanComponentControllerAsString(), controllers.getRecordsOperationsControllerAsString(),
            controllers.getDefinitionControllerAsString(), controllers.getFilePlanDesignControllerAsString(),
            controllers.getConfigurationControllerAsString(), controllers.getComponentDesignControllerAsString(),
            controllers.getSecurityControllerAsString(), controllers.getSecurityManagementControllerAsString()}
        ' Fourteen distinct values means the server hands each controller its own id.
        Assert.Equal(14, ids.Distinct().Count())
        ' ids(8) is the definition controller's id, taken from its position in the array above.
        Dim definitions As IDefinitionControllerEJBBeanService = New DefinitionControllerEJBBeanService() With {.Url = BaseUrl & "DefinitionControllerEJBBean", .id = Header(ids(8))}
        Assert.Equal("getComponentDefinitionByName Folder", definitions.getComponentDefinitionByName("Folder"))
        Client.logout()
        ' After logout the session id in the shared header is refused.
        Assert.Throws(Of SoapException)(Function() controllers.getQueryControllerAsString())
    End Sub

    <Fact>
    Public Sub ComponentDesign()
        Dim design As IComponentDesignControllerEJBBeanService = New ComponentDesignControllerEJBBeanService() With {
            .Url = BaseUrl & "ComponentDesignControllerEJBBean", .id = Header(Client.getComponentDesignControllerAsString())}
        ' The returned id is an opaque object that is only passed back to the server.
        Dim pickList As Object = design.addPickList("Colours", 1)
        ' The server echoes the name and number the pick list was added with.
        Assert.Equal("Colours 1", design.getPickListById(pickList))
        ' Paging from 0 with a size of 10 returns the single pick list added above.
        Assert.Equal("<list>Colours 1</list>", design.getPickListList(0, 10))
        Assert.Equal("getProfileByName Folder short", design.getProfileByName("Folder", "short"))
        Assert.Equal("getDefaultByName Folder today", design.getDefaultByName("Folder", "today"))
        ' String ids are sent as numbers, so "042" and "007" arrive as 42 and 7.
        Assert.Equal("getProfileListForUserGroup 42 7", design.getProfileListForUserGroup("042", "007"))
    End Sub

    <Fact>
    Public Sub Configuration()
        Dim configuration As IConfigurationControllerEJBBeanService = New ConfigurationControllerEJBBeanService() With {
            .Url = BaseUrl & "ConfigurationControllerEJBBean", .id = Header(Client.getConfigurationControllerAsString())}
        ' These configuration calls are answered by echoing the method name and its arguments.
        Assert.Equal("getHostList", configuration.getHostList())
        Assert.Equal("getHostByID 5", configuration.getHostByID(5))
        Assert.Equal("getEngineConfigValue barcode 3", configuration.getEngineConfigValue("barcode", 3))
        Assert.Equal("getUserConfigValue 7 theme", configuration.getUserConfigValue(7, "theme"))
    End Sub

    <Fact>
    Public Sub Definitions()
        Dim definitions As IDefinitionControllerEJBBeanService = New DefinitionControllerEJBBeanService() With {
            .Url = BaseUrl & "DefinitionControllerEJBBean", .id = Header(Client.getDefinitionControllerAsString())}
        Assert.Equal("getComponentDefinitionByName Folder", definitions.getComponentDefinitionByName("Folder"))
        Assert.Equal("getAttributeDefinitionList", definitions.getAttributeDefinitionList())
        Assert.Equal("getComponentDefinitionById 99", definitions.getComponentDefinitionById(99))
    End Sub

    <Fact>
    Public Sub FilePlanComponentContent()
        Dim content As IFilePlanComponentContentControllerEJBBeanService = New FilePlanComponentContentControllerEJBBeanService() With {
            .Url = BaseUrl & "FilePlanComponentContentControllerEJBBean", .id = Header(Client.getFilePlanComponentContentControllerAsString())}
        ' Opening the stream returns a handle. Write, read and close all take this handle.
        Dim stream As Object = content.openContentStreamForWrite(7, 1, "minutes.txt", "<profile/>")
        content.writeContentStream(stream, "hello")
        ' The read echoes the stream handle and the requested length of 512, which is why the
        ' handle is concatenated into the expected text.
        Assert.Equal("readContentStream " & stream & " 512", content.readContentStream(stream, 512))
        content.closeContentStream(stream)
        ' The content list is looked up by component id 7, the same id the stream was opened for.
        Assert.Equal("getContentList 7", content.getContentList(7))
    End Sub

    <Fact>
    Public Sub FilePlanComponents()
        Dim components As IFilePlanComponentControllerEJBBeanService = New FilePlanComponentControllerEJBBeanService() With {
            .Url = BaseUrl & "FilePlanComponentControllerEJBBean", .id = Header(Client.getFilePlanComponentControllerAsString())}
        ' The returned id is passed back unchanged to read the component again.
        Dim folder As Object = components.addFilePlanComponent(3, "<folder>Budget</folder>", 0)
        ' The component is returned as the XML it was added with.
        Assert.Equal("<folder>Budget</folder>", components.getFilePlanComponentById(folder))
        components.setFilePlanComponentField(folder, "title", "Budget 2027")
        ' A field read after a set returns the new value.
        Assert.Equal("Budget 2027", components.getFilePlanComponentField(folder, "title", False))
        ' This overload takes string ids, which are converted to numbers, so the stored component
        ' reads "42 Budget 7".
        Assert.Equal("42 Budget 7", components.getFilePlanComponentById(components.addFilePlanComponent("042", "Budget", "007")))
    End Sub

    <Fact>
    Public Sub FilePlanDesign()
        Dim design As IFilePlanDesignControllerEJBBeanService = New FilePlanDesignControllerEJBBeanService() With {
            .Url = BaseUrl & "FilePlanDesignControllerEJBBean", .id = Header(Client.getFilePlanDesignControllerAsString())}
        ' The server returns the view's XML both by id and inside the list.
        Dim view As Object = design.addFilePlanView("<view>Main</view>")
        Assert.Equal("<view>Main</view>", design.getFilePlanViewByID(view))
        Assert.Equal("<list><view>Main</view></list>", design.getFilePlanViewList(True))
        ' The relationship lookup only echoes the id it receives. The view id is reused here just
        ' as a value to echo.
        Assert.Equal("getRelationshipDefinitionByID " & view, design.getRelationshipDefinitionByID(view))
    End Sub

    <Fact>
    Public Sub LifeCycleDesign()
        Dim lifeCycle As ILifeCycleDesignControllerEJBBeanService = New LifeCycleDesignControllerEJBBeanService() With {
            .Url = BaseUrl & "LifeCycleDesignControllerEJBBean", .id = Header(Client.getLifeCycleDesignControllerAsString())}
        ' A suspension added here is returned unchanged by id and as the only entry in the list.
        Dim suspension As Object = lifeCycle.addLifeCycleSuspension("<suspension>audit</suspension>")
        Assert.Equal("<suspension>audit</suspension>", lifeCycle.getLifeCycleSuspensionById(suspension))
        Assert.Equal("<list><suspension>audit</suspension></list>", lifeCycle.getLifeCycleSuspensionList())
    End Sub

    <Fact>
    Public Sub Navigation()
        ' This interface is declared inside the proxy class, so it is named through that class.
        Dim navigation As NavigationControllerEJBBeanService.INavigationControllerEJBBeanService = New NavigationControllerEJBBeanService() With {
            .Url = BaseUrl & "NavigationControllerEJBBean", .id = Header(Client.getNavigationControllerAsString())}
        Assert.Equal("getFilePlanComponentIdListByFullPath /Finance 1", navigation.getFilePlanComponentIdListByFullPath("/Finance", 1))
        Assert.Equal("getBeanId", navigation.getBeanId())
        Assert.Equal("getFullPathById 3 4 1", navigation.getFullPathById(3, 4, 1))
        ' "042" is converted to 42 before sending.
        Assert.Equal("getFullPathListById 42 1", navigation.getFullPathListById("042", 1))
    End Sub

    <Fact>
    Public Sub Security()
        Dim management As ISecurityManagementControllerEJBBeanService = New SecurityManagementControllerEJBBeanService() With {
            .Url = BaseUrl & "SecurityManagementControllerEJBBean", .id = Header(Client.getSecurityManagementControllerAsString())}
        Dim security As ISecurityControllerEJBBeanService = New SecurityControllerEJBBeanService() With {
            .Url = BaseUrl & "SecurityControllerEJBBean", .id = Header(Client.getSecurityControllerAsString())}
        ' An id returned by the management controller is accepted by the security controller,
        ' because both proxies carry ids from the same session.
        Assert.True(security.hasSufficientSecurityDescriptors(management.addSecurityClassification("<classification/>"), 4))
        ' "012" is converted to 12 before sending.
        Assert.Equal("getEffectiveAttributePermissions 12", security.getEffectiveAttributePermissions("012"))
    End Sub

    <Fact>
    Public Sub SecurityManagement()
        Dim management As ISecurityManagementControllerEJBBeanService = New SecurityManagementControllerEJBBeanService() With {
            .Url = BaseUrl & "SecurityManagementControllerEJBBean", .id = Header(Client.getSecurityManagementControllerAsString())}
        Dim classification As Object = management.addSecurityClassification("<classification>secret</classification>")
        ' An update replaces the classification's XML, and the read below sees the new text.
        management.updateSecurityClassification(classification, "<classification>top secret</classification>")
        Assert.Equal("<classification>top secret</classification>", management.getSecurityClassificationByID(classification))
        Dim guide As Object = management.addSecurityClassificationGuide("<guide/>")
        management.addSecurityClassificationGuideEntry(guide, "<entry>e</entry>")
        ' Guide entries are listed per guide with paging from 0 and a size of 10.
        Assert.Equal("<list><entry>e</entry></list>", management.getSecurityClassificationGuideEntryList(guide, 0, 10))
        management.deleteSecurityClassification(classification)
        ' Deleting the only classification leaves the list empty. The guide added above does not
        ' appear in this list.
        Assert.Equal("<list></list>", management.getSecurityClassificationList())
    End Sub

    <Fact>
    Public Sub UsersAndGroups()
        Dim users As IUserControllerEJBBeanService = New UserControllerEJBBeanService() With {
            .Url = BaseUrl & "UserControllerEJBBean", .id = Header(Client.getUserControllerAsString())}
        Assert.Equal("getUserByName desk jane false", users.getUserByName("desk", "jane", False))
        Assert.Equal("getGroupByName desk clerks true", users.getGroupByName("desk", "clerks", True))
        ' The empty filter argument shows up as two adjacent spaces in the echoed text.
        Assert.Equal("getUserList true  0 10", users.getUserList(True, "", 0, 10))
        Assert.Equal("getUserById 42 true", users.getUserById("042", True))
        Client.logout() ' the id goes with each call, so a closed session is refused
        Assert.Throws(Of SoapException)(Function() users.getUserList(True, "", 0, 10))
    End Sub
End Class
