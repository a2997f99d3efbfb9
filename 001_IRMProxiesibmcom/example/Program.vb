''' <summary>
''' Logs in with the proxies, adds a security classification, reads it back, lists the
''' classifications and logs out.
'''     mono Example.exe BASE_ADDRESS USERNAME PASSWORD DATASOURCE
''' where BASE_ADDRESS is, for example, http://127.0.0.1:9080/IRMWebServices/services/
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        If args.Length < 4 Then
            Console.WriteLine("usage: Example.exe BASE_ADDRESS USERNAME PASSWORD DATASOURCE")
            Return
        End If
        Dim login As ILoginManagerEJBBeanService = New LoginManagerEJBBeanService() With {.Url = args(0) & "LoginManagerEJBBean"}
        Console.WriteLine("data sources: " & login.getDataSourceList())
        Dim client As New ClientControllerEJBBeanService() With {.Url = args(0) & "ClientControllerEJBBean"}
        client.id = New IRMHeader() With {.serviceId = login.integrationLogin(args(1), args(2), args(3), Environment.MachineName, "en")}
        Try
            Dim security As ISecurityManagementControllerEJBBeanService = New SecurityManagementControllerEJBBeanService() With {
                .Url = args(0) & "SecurityManagementControllerEJBBean",
                .id = New IRMHeader() With {.serviceId = client.getSecurityManagementControllerAsString()}}
            Dim classificationId As Object = security.addSecurityClassification("<classification><name>confidential</name></classification>")
            Console.WriteLine("added classification " & classificationId & ": " & security.getSecurityClassificationByID(classificationId))
            Console.WriteLine("classifications: " & security.getSecurityClassificationList())
        Finally
            client.logout()
        End Try
    End Sub
End Module
