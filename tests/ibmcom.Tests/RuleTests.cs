using System.Net;
using ibm.com;
using Xunit;

public class RuleTests {
    [Fact]
    public void LoginToAServerThatIsGoneLeavesTheDataSource() {
        Factory factory = new Factory("127.0.0.1:1");
        Assert.Throws<WebException>(() => factory.login("admin", "pw", "RECORDS", "", "en"));
        Assert.Null(factory.getCurrentDataSource());
    }
}
