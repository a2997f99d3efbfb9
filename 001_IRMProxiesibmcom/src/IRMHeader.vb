' Holds the service id that proxies send in their SOAP header.
Namespace Global.IRMProxies

    Public Class IRMHeader
        Inherits System.Web.Services.Protocols.SoapHeader

        Public serviceId As String
    End Class
End Namespace
