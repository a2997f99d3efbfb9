using System;
using ibm.com;

// Logs in through Factory, adds a user, reads it back, lists the users and logs out.
//     mono Example.exe HOST:PORT USERNAME PASSWORD DATASOURCE
class Program {
    static void Main(string[] args) {
        if (args.Length < 4) {
            Console.WriteLine("usage: Example.exe HOST:PORT USERNAME PASSWORD DATASOURCE");
            return;
        }
        Factory factory = new Factory(args[0]);
        Console.WriteLine("data sources: " + factory.getDataSourceList());
        Console.WriteLine("engine version: " + factory.getEngineVersion());
        factory.login(args[1], args[2], args[3], Environment.MachineName, "en");
        try {
            UserControllerEJBService users = factory.getUserController();
            long userId = users.addUser("<user><name>" + args[1] + "-example</name></user>");
            Console.WriteLine("added user " + userId + ": " + users.getUserById(userId, false));
            Console.WriteLine("users: " + users.getUserList(true, "", 0, 20));
        } finally {
            factory.logout();
        }
    }
}
