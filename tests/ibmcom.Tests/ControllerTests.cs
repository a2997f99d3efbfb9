/*
 * Runs one test per controller, each against a new RecordsServer and a new login, so ids and
 * records never carry over between tests. The assertions follow how that server answers. An add
 * stores a record under its service and the name left after the verb, once any trailing ById,
 * ByID, ByName or List is cut off. Every add takes the next id from one counter shared by all
 * services. Reads, updates, deletes and lists work on the stored records, and a missing id gives a
 * SOAP fault, which the proxies raise as SoapException. Most other calls, including any call on a
 * kind with no add yet, are echoed back as the operation name and its arguments joined by spaces.
 */
using System.Web.Services.Protocols;
using ibm.com;
using Xunit;

// One test a job: each controller as Factory hands it out after a login.
public class ControllerTests : StandIn {
    /// <summary>
    /// xUnit builds a new instance for every test, after the base constructor has started a new
    /// server. The server accepts the first password it sees for a user name, so no user has to be
    /// set up first.
    /// </summary>
    public ControllerTests() {
        factory.login("admin", "secret", DataSource, "desk", "en");
    }

    [Fact]
    public void BatchTasks() {
        BatchControllerEJBService batch = factory.getBatchController();
        // No task was ever added, so the server echoes the call, and that echoed text becomes the
        // task handle passed on below.
        string task = batch.beginTask(2, "<task/>", "nightly", "2026-12-16T02:00");
        Assert.Equal("beginTask 2 <task/> nightly 2026-12-16T02:00", task);
        Assert.Equal("getTaskResultsByID " + task + " 1 0 50", batch.getTaskResultsByID(task, 1, 0, 50));
    }

    [Fact]
    public void ComponentDesign() {
        ComponentDesignControllerEJBService design = factory.getComponentDesignController();
        // The server also cuts a trailing List from PickList, so pick lists are kept as kind Pick
        // while entries are kept as PickListEntry. On a new server the list gets id 1 and the
        // entry gets id 2.
        long list = design.addPickList("Colours", 1);
        // Neither argument looks like XML, so the entry is stored as its arguments joined by a
        // space: the list id, then red.
        long red = design.addPickListEntry(list, "red");
        // An update stores only the arguments after the id, so the record becomes Colors alone,
        // without the 1 that the add stored after Colours.
        design.updatePickList(list, "Colors");
        Assert.Equal("Colors", design.getPickListById(list));
        Assert.Equal(list + " red", design.getPickListEntryById(red));
        long profile = design.addProfile("<profile>short</profile>");
        Assert.Equal("<profile>short</profile>", design.getProfileById(profile));
        // The add creates the Default kind, so after the delete the list below is kept but empty
        // rather than echoed.
        design.deleteDefault(design.addDefault("<default>today</default>"));
        Assert.Equal("<list></list>", design.getDefaultList());
    }

    [Fact]
    public void Configuration() {
        ConfigurationControllerEJBService configuration = factory.getConfigurationController();
        long host = configuration.addHost("<host><name>alpha</name></host>");
        // This kind was never added, so the server computes a number. It returns the key of the
        // first record of this service whose text contains alpha; with no match, it would return
        // this service's record count.
        Assert.Equal(host, configuration.getHostIDByHostName("alpha"));
        configuration.updateHost(host, "<host><name>beta</name></host>");
        Assert.Equal("<host><name>beta</name></host>", configuration.getHostByID(host));
        Assert.Equal("getEngineConfigValue barcode 3", configuration.getEngineConfigValue("barcode", 3));
    }

    [Fact]
    public void Definitions() {
        DefinitionControllerEJBService definitions = factory.getDefinitionController();
        long attribute = definitions.addAttributeDefinition("<attribute>title</attribute>");
        Assert.Equal("<attribute>title</attribute>", definitions.getAttributeDefinitionByID(attribute));
        long component = definitions.addComponentDefinition("<definition>Folder</definition>");
        // Box does not look like XML, so it is stored and read back as plain text.
        definitions.updateComponentDefinition(component, "Box");
        Assert.Equal("Box", definitions.getComponentDefinitionById(component));
        definitions.deleteAttributeDefinition(attribute);
        Assert.Equal("<list></list>", definitions.getAttributeDefinitionList());
    }

    [Fact]
    public void FilePlanComponentContent() {
        FilePlanComponentContentControllerEJBService content = factory.getFilePlanComponentContentController();
        // This service has no records, so the handle is computed: minutes.txt is the first
        // argument that is neither a number nor a flag, nothing contains it, and the record count,
        // 0, comes back.
        long stream = content.openContentStreamForWrite(7, 1, "minutes.txt", "<profile/>");
        // The write stores nothing, which is why the read below gives an echo and not hello.
        content.writeContentStream(stream, "hello");
        Assert.Equal("readContentStream " + stream + " 512", content.readContentStream(stream, 512));
        Assert.Equal("getContentURL 7 minutes.txt", content.getContentURL(7, "minutes.txt"));
        Assert.Equal("getContentList 7", content.getContentList(7));
    }

    [Fact]
    public void FilePlanComponents() {
        FilePlanComponentControllerEJBService components = factory.getFilePlanComponentController();
        long folder = components.addFilePlanComponent(3, "<folder>Budget</folder>", 0);
        // Field calls bypass records. A set stores its last argument under the service plus its
        // other arguments. A get tries its arguments from the longest prefix down, and here it
        // matches on the folder id and title.
        components.setFilePlanComponentField(folder, "title", "Budget 2027");
        Assert.Equal("Budget 2027", components.getFilePlanComponentField(folder, "title"));
        // The trailing true is not XML, so only the folder element is stored.
        components.updateFilePlanComponent(folder, "<folder>Budget 2027</folder>", true);
        Assert.Equal("<folder>Budget 2027</folder>", components.getFilePlanComponentById(folder));
    }

    [Fact]
    public void FilePlanDesign() {
        FilePlanDesignControllerEJBService design = factory.getFilePlanDesignController();
        long view = design.addFilePlanView("<view>Main</view>");
        Assert.Equal("<view>Main</view>", design.getFilePlanViewByID(view));
        long relationship = design.addRelationshipDefinition("<relationship>contains</relationship>");
        // List entries that start with < are put in unescaped, so the stored XML sits directly
        // inside the list.
        Assert.Equal("<list><relationship>contains</relationship></list>", design.getRelationshipDefinitionList());
        design.deleteRelationshipDefinition(relationship);
        // The kind still exists after the delete, so the missing id faults instead of being
        // echoed.
        Assert.Throws<SoapException>(() => design.getRelationshipDefinitionByID(relationship));
    }

    [Fact]
    public void ImportAndExport() {
        ImportExportControllerEJBService importExport = factory.getImportExportController();
        // The bare name add leaves an empty kind, but the id still comes from the shared counter,
        // so the two adds differ.
        long first = importExport.add(3, "<record>a</record>", 0, 0, "/a");
        Assert.NotEqual(first, importExport.add(3, "<record>b</record>", 0, 0, "/b"));
        Assert.Equal("getExportSchemaList", importExport.getExportSchemaList());
    }

    [Fact]
    public void LifeCycleDesign() {
        LifeCycleDesignControllerEJBService lifeCycle = factory.getLifeCycleDesignController();
        long suspension = lifeCycle.addLifeCycleSuspension("<suspension>audit</suspension>");
        Assert.Equal("<suspension>audit</suspension>", lifeCycle.getLifeCycleSuspensionById(suspension));
        long code = lifeCycle.addLifeCycleManagementCode("<code>7Y</code>");
        lifeCycle.updateLifeCycleManagementCode(code, "<code>10Y</code>");
        // The paging arguments are ignored. The first one parses as an id, but a List call is not
        // a by-id read, so every kept code is returned.
        Assert.Equal("<list><code>10Y</code></list>", lifeCycle.getLifeCycleManagementCodeList(0, 10));
    }

    [Fact]
    public void Navigation() {
        NavigationControllerEJBService navigation = factory.getNavigationController();
        // Nothing was added on this controller, so each call is echoed. The first is not answered
        // as a number, because its name has IdList, not Id.
        Assert.Equal("getFilePlanComponentIdListByFullPath /Finance/Budget 1", navigation.getFilePlanComponentIdListByFullPath("/Finance/Budget", 1));
        Assert.Equal("getPartitionIdListByFullPath /Finance 2", navigation.getPartitionIdListByFullPath("/Finance", 2));
        Assert.Equal("getFullPathById 6 3 1", navigation.getFullPathById(6, 3, 1));
    }

    [Fact]
    public void Queries() {
        QueryControllerEJBService queries = factory.getQueryController();
        long query = queries.addQuery("<query>open files</query>");
        Assert.Equal("<query>open files</query>", queries.getQueryById(query));
        // run is not a read, update or delete, so even with a kept kind and a valid id the call
        // falls through to the echo.
        Assert.Equal("runQueryById " + query + " 2", queries.runQueryById(query, 2));
        queries.deleteQuery(query);
        // The filter text does not parse as an id, and the kept kind is empty after the delete, so
        // an empty list comes back.
        Assert.Equal("<list></list>", queries.getQueryList("<filters/>"));
    }

    [Fact]
    public void RecordsOperations() {
        RecordsOperationsControllerEJBService operations = factory.getRecordsOperationsController();
        long reservation = operations.addReservation("<reservation>box 4</reservation>", 0);
        // The update skips the id and keeps the first XML-looking argument, dropping the trailing
        // 0.
        operations.updateReservation(reservation, "<reservation>box 5</reservation>", 0);
        Assert.Equal("<reservation>box 5</reservation>", operations.getReservationByID(reservation));
        operations.addChargeOut("<chargeOut>box 5</chargeOut>", 1);
        Assert.Equal("<list><chargeOut>box 5</chargeOut></list>", operations.getChargeOutList());
    }

    [Fact]
    public void Security() {
        SecurityControllerEJBService security = factory.getSecurityController();
        long user = factory.getUserController().addUser("<user>jane</user>");
        // A flag call with a numeric first argument is true when any service holds a record with
        // that id, so the user added on the user controller counts here.
        Assert.True(security.hasSufficientSecurityDescriptors(user, 4));
        Assert.Equal("getEffectiveAttributePermissions 12", security.getEffectiveAttributePermissions(12));
    }

    [Fact]
    public void SecurityManagement() {
        SecurityManagementControllerEJBService management = factory.getSecurityManagementController();
        long classification = management.addSecurityClassification("<classification>secret</classification>");
        management.updateSecurityClassification(classification, "<classification>top secret</classification>");
        Assert.Equal("<list><classification>top secret</classification></list>", management.getSecurityClassificationList());
        // The guide id comes first and is not XML, so the entry is stored as its XML argument
        // alone.
        long entry = management.addSecurityClassificationGuideEntry(management.addSecurityClassificationGuide("<guide/>"), "<entry>e</entry>");
        Assert.Equal("<entry>e</entry>", management.getSecurityClassificationGuideEntryByID(entry));
        management.deleteSecurityClassification(classification);
        Assert.Throws<SoapException>(() => management.deleteSecurityClassification(classification));
    }

    [Fact]
    public void Templates() {
        TemplateControllerEJBService templates = factory.getTemplateController();
        long component = templates.addNewSystemComponent("<component>policy</component>", 3, 0);
        // The field is stored under the service plus 3, the component id and title, and the get
        // below matches that full key.
        templates.setSystemComponentField(3, component, "title", "Policy");
        Assert.Equal("Policy", templates.getSystemComponentField(3, component, "title"));
        // Only NewSystemComponent was added, so NewComponent has no kept kind and is echoed.
        Assert.Equal("getNewComponent 3 4 5 0", templates.getNewComponent(3, 4, 5, 0));
    }

    [Fact]
    public void Tools() {
        ToolsControllerEJBService tools = factory.getToolsController();
        // Nothing was added yet, so the call is echoed, with or without the optional argument.
        Assert.Equal("getAuditActionList", tools.getAuditActionList());
        Assert.Equal("getAuditActionList <from>2026</from>", tools.getAuditActionList("<from>2026</from>"));
        long rule = tools.addAutoClassifyRule("<rule>*.pdf</rule>");
        Assert.Equal("<rule>*.pdf</rule>", tools.getAutoClassifyRuleByID(rule));
        factory.logout(); // the serviceId goes with each call, so a closed session is refused
        Assert.Throws<SoapException>(() => tools.getAuditActionList());
    }

    [Fact]
    public void UsersAndGroups() {
        UserControllerEJBService users = factory.getUserController();
        long user = users.addUser("<user>jane</user>");
        users.updateUser(user, "<user>jane doe</user>");
        // The read uses the leading id; the trailing flag is not stored and does not affect the
        // answer.
        Assert.Equal("<user>jane doe</user>", users.getUserById(user, true));
        users.addGroup("<group>clerks</group>");
        // The first argument, true, is not an id, and the remaining arguments are ignored, so the
        // one kept group is listed.
        Assert.Equal("<list><group>clerks</group></list>", users.getGroupList(true, "", 0, 10, 1));
        users.deleteUser(user);
        Assert.Throws<SoapException>(() => users.getUserById(user, true));
        factory.logout(); // the serviceId goes with each call, so a closed session is refused
        Assert.Throws<SoapException>(() => users.getUserList(true, "", 0, 10));
    }
}
