using System;
using System.Net;
using System.Net.Sockets;
using ibm.com;
using Stubs;

// Each test gets the stand-in server on a free loopback port and a Factory aimed at it.
public abstract class StandIn : IDisposable {
    protected const string DataSource = "RECORDS";
    protected const string Archive = "ARCHIVE";
    protected readonly int port;
    protected RecordsServer server;
    protected readonly Factory factory;

    protected StandIn() {
        TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
        probe.Start();
        port = ((IPEndPoint)probe.LocalEndpoint).Port;
        probe.Stop();
        server = new RecordsServer(port, DataSource, Archive);
        server.Start();
        factory = new Factory("127.0.0.1:" + port);
    }

    public void Dispose() {
        server.Dispose();
    }
}
