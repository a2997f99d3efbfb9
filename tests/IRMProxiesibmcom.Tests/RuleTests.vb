''' <summary>
''' The rules the jobs rest on: ids are converted before anything is sent, and the server serves a
''' proxy only with its own controller's id from an open session.
''' </summary>
Public Class RuleTests
    Inherits StandIn

    <Fact>
    Public Sub IdsAreConvertedToNumbersBeforeSending()
        Dim client As ClientControllerEJBBeanService = LogIn()
        Dim components As IFilePlanComponentControllerEJBBeanService = New FilePlanComponentControllerEJBBeanService() With {
            .Url = BaseUrl & "FilePlanComponentControllerEJBBean", .id = Header(client.getFilePlanComponentControllerAsString())}
        Dim content As IFilePlanComponentContentControllerEJBBeanService = New FilePlanComponentContentControllerEJBBeanService() With {
            .Url = BaseUrl & "FilePlanComponentContentControllerEJBBean", .id = Header(client.getFilePlanComponentContentControllerAsString())}
        ' All five arguments are converted, and "042" drops its leading zero.
        Assert.Equal("setSource 1 2 3 4 42", components.setSource("1", "2", "3", "4", "042"))
        Assert.Equal("readContentStream 42 512", content.readContentStream("042", 512))
        ' "abc" cannot be converted, so the call fails with InvalidCastException in the proxy
        ' instead of a SoapException from the server.
        Assert.Throws(Of InvalidCastException)(Function() components.setSource("1", "2", "3", "4", "abc"))
        Assert.Throws(Of InvalidCastException)(Function() content.readContentStream("abc", 512))
    End Sub

    <Fact>
    Public Sub ServerRefusesAnotherControllersIdAndAClosedSession()
        Dim client As ClientControllerEJBBeanService = LogIn()
        ' This security proxy is given the navigation controller's id on purpose. The server
        ' checks that the id belongs to the controller being called.
        Dim security As ISecurityControllerEJBBeanService = New SecurityControllerEJBBeanService() With {
            .Url = BaseUrl & "SecurityControllerEJBBean", .id = Header(client.getNavigationControllerAsString())}
        Assert.Throws(Of SoapException)(Function() security.getEffectiveUserSecurityDescriptors())
        Dim design As IComponentDesignControllerEJBBeanService = New ComponentDesignControllerEJBBeanService() With {
            .Url = BaseUrl & "ComponentDesignControllerEJBBean", .id = Header(client.getComponentDesignControllerAsString())}
        ' The matching controller id works while the session is open.
        Assert.Equal("getProfileList", design.getProfileList())
        client.logout()
        ' The same header is refused once logout has closed its session.
        Assert.Throws(Of SoapException)(Function() design.getProfileList())
    End Sub
End Class
