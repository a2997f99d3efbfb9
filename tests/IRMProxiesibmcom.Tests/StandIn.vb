''' <summary>
''' Each test gets the stand-in server on a free loopback port and logs in as a caller does.
''' </summary>
Public MustInherit Class StandIn
    Implements IDisposable

    Protected Const DataSource As String = "RECORDS"

    Protected ReadOnly BaseUrl As String

    Private ReadOnly Server As RecordsServer

    Protected Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Server = New RecordsServer(port, DataSource)
        Server.Start()
        BaseUrl = "http://127.0.0.1:" & port & "/IRMWebServices/services/"
    End Sub

    ''' <summary>
    ''' Logs in and returns the client controller with the new session's id in its header.
    ''' </summary>
    Protected Function LogIn() As ClientControllerEJBBeanService
        Dim loginManager As ILoginManagerEJBBeanService = New LoginManagerEJBBeanService() With {.Url = BaseUrl & "LoginManagerEJBBean"}
        Return New ClientControllerEJBBeanService() With {.Url = BaseUrl & "ClientControllerEJBBean", .id = Header(loginManager.integrationLogin("admin", "secret", DataSource, "desk", "en"))}
    End Function

    Protected Shared Function Header(ByVal serviceId As String) As IRMHeader
        Return New IRMHeader() With {.serviceId = serviceId}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Dispose()
    End Sub
End Class
