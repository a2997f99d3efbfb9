// A stand-in for the records management server, not the server: a small SOAP 1.1 (RPC/encoded)
// listener on 127.0.0.1 that answers the proxies of both parts so that their code can run. It is
// written from the proxies' calls only and keeps everything in memory.
//     mono RecordsServer.exe PORT DATASOURCE...
namespace Stubs {
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Net;
    using System.Text;
    using System.Text.RegularExpressions;
    using System.Threading;
    using System.Xml;

    public class RecordsServer : IDisposable {
        const string SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";
        const string XsiNs = "http://www.w3.org/2001/XMLSchema-instance";
        const string ClientController = "ClientControllerEJB";
        public const string Version = "Records stand-in server 1.0";

        // The operations whose proxies read a number or a flag; every other one answers xsd:string.
        static readonly HashSet<string> Longs = new HashSet<string>(("add addAttributeDefinition addAutoClassifyRule addChargeOut addComponentDefinition addDefault " +
            "addDisposalAuthority addExtension addFilePlanComponent addFilePlanComponentToFullPath addFilePlanComponentToPartition addFilePlanView " +
            "addGroup addHost addLifeCycleManagementCode addLifeCyclePhaseDefinition addLifeCycleSuspension addNewFilePlanComponent " +
            "addNewSystemComponent addPartition addPickList addPickListEntry addProfile addQuery addRelationshipDefinition addReportLayout " +
            "addReservation addSecurityClassification addSecurityClassificationExemption addSecurityClassificationGuide " +
            "addSecurityClassificationGuideEntry addSecurityClassificationReason addSecurityDescriptor addUser convertReservationToChargeOut " +
            "getChargeOutIDForFilePlanComponentID getDescendentsCount getFilePlanComponentIdByFullPath getFilePlanComponentPrimaryViewId " +
            "getHostIDByHostName getLastSetMemberId getPartitionIdByFullPath getUserActionMask getUserId openContentStreamForRead " +
            "openContentStreamForWrite passOn purgeChargeOutHistory setPermissions setUserConfigValue").Split(' '));
        static readonly HashSet<string> Ints = new HashSet<string> { "deleteAuditList", "isFilePlanComponentDeleteAllowed", "purgeAuditEntries" };
        static readonly HashSet<string> Booleans = new HashSet<string> { "hasSufficientSecurityDescriptors", "isPatternValid", "isPatternValueValid" };

        class Session {
            public bool Open = true;
            public readonly Dictionary<string, string> ServiceIds = new Dictionary<string, string>();
        }

        class Fault : Exception {
            public Fault(string message) : base(message) { }
        }

        readonly HttpListener listener = new HttpListener();
        readonly string[] dataSources;
        readonly Dictionary<string, string> passwords = new Dictionary<string, string>();
        // serviceId -> the session and the controller it was handed out for
        readonly Dictionary<string, KeyValuePair<Session, string>> serviceIds = new Dictionary<string, KeyValuePair<Session, string>>();
        // service/kind -> id -> record
        readonly Dictionary<string, SortedDictionary<long, string>> records = new Dictionary<string, SortedDictionary<long, string>>();
        readonly Dictionary<string, string> fields = new Dictionary<string, string>();
        long lastId;

        public RecordsServer(int port, params string[] dataSources) {
            this.dataSources = dataSources;
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
        }

        public static void Main(string[] args) {
            using (RecordsServer server = new RecordsServer(int.Parse(args[0]), args.Skip(1).ToArray())) {
                server.Start();
                Console.WriteLine(Version + " on http://127.0.0.1:" + args[0] + "/IRMWebServices/services/, data sources: " + string.Join(", ", args.Skip(1)));
                Thread.Sleep(Timeout.Infinite);
            }
        }

        public void Start() {
            listener.Start();
            new Thread(Serve) { IsBackground = true }.Start();
        }

        public void Dispose() {
            listener.Close();
        }

        void Serve() {
            while (true) {
                HttpListenerContext context;
                try {
                    context = listener.GetContext();
                } catch (Exception) {
                    return; // closed
                }
                Answer(context);
            }
        }

        void Answer(HttpListenerContext context) {
            XmlDocument request = new XmlDocument();
            XmlElement header = null;
            string body;
            int status = 200;
            try {
                request.Load(context.Request.InputStream);
                XmlNamespaceManager ns = new XmlNamespaceManager(request.NameTable);
                ns.AddNamespace("soap", SoapNs);
                header = (XmlElement)request.SelectSingleNode("/soap:Envelope/soap:Header/*[local-name()='IRMHeader']", ns);
                XmlElement call = (XmlElement)request.SelectSingleNode("/soap:Envelope/soap:Body/*[1]", ns);
                XmlNode id = header == null ? null : header.SelectSingleNode("*[local-name()='serviceId']");
                string service = Regex.Replace(context.Request.Url.Segments.Last(), "Bean$", "");
                List<KeyValuePair<string, string>> args = call.ChildNodes.OfType<XmlElement>()
                    .Select(a => new KeyValuePair<string, string>(a.LocalName, a.InnerText)).ToList();
                string op = call.LocalName;
                string result = Call(service, op, id == null ? null : id.InnerText, args);
                string type = Longs.Contains(op) ? "xsd:long" : Ints.Contains(op) ? "xsd:int" : Booleans.Contains(op) ? "xsd:boolean" : "xsd:string";
                body = "<ns1:" + op + "Response xmlns:ns1=\"http://ibm.com\"><" + op + "Return xsi:type=\"" + type + "\">"
                    + Escape(result) + "</" + op + "Return></ns1:" + op + "Response>";
            } catch (Exception e) {
                status = 500;
                body = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" + Escape(e is Fault ? e.Message : e.ToString()) + "</faultstring><detail /></soap:Fault>";
            }
            string reply = "<?xml version=\"1.0\" encoding=\"utf-8\"?><soap:Envelope xmlns:soap=\"" + SoapNs + "\" xmlns:xsi=\"" + XsiNs
                + "\" xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\"><soap:Header>" + (header == null ? "" : header.OuterXml)
                + "</soap:Header><soap:Body soap:encodingStyle=\"http://schemas.xmlsoap.org/soap/encoding/\">" + body + "</soap:Body></soap:Envelope>";
            byte[] bytes = Encoding.UTF8.GetBytes(reply);
            context.Response.StatusCode = status;
            context.Response.ContentType = "text/xml; charset=utf-8";
            context.Response.ContentLength64 = bytes.Length;
            context.Response.OutputStream.Write(bytes, 0, bytes.Length);
            context.Response.Close();
        }

        static string Escape(string text) {
            return System.Security.SecurityElement.Escape(text ?? "");
        }

        string Call(string service, string op, string serviceId, List<KeyValuePair<string, string>> args) {
            if (service == "LoginManagerEJB")
                return Login(op, args);
            KeyValuePair<Session, string> owner;
            if (serviceId != null || service == ClientController) {
                if (serviceId == null || !serviceIds.TryGetValue(serviceId, out owner) || !owner.Key.Open)
                    throw new Fault(service + ": no open session has the serviceId '" + serviceId + "'");
                if (owner.Value != service)
                    throw new Fault(service + ": the serviceId '" + serviceId + "' was handed out for " + owner.Value);
                if (service == ClientController)
                    return Client(owner.Key, op);
            }
            return Records(service, op, args.Select(a => a.Value).ToList());
        }

        string Login(string op, List<KeyValuePair<string, string>> args) {
            Func<string, string> arg = name => args.Where(a => a.Key == name).Select(a => a.Value).FirstOrDefault();
            if (op == "getDataSourceList")
                return "<list>" + string.Concat(dataSources.Select(d => "<dataSource>" + Escape(d) + "</dataSource>")) + "</list>";
            if (op == "getEngineVersion")
                return Version;
            if (!op.StartsWith("integration"))
                return Echo(op, args.Select(a => a.Value));
            string dataSource = arg("datasource") ?? arg("database");
            if (!dataSources.Contains(dataSource))
                throw new Fault("unknown data source '" + dataSource + "'");
            string user = arg("username"), known;
            if (user != null) {
                string password = arg("password") ?? arg("oldPassword");
                if (passwords.TryGetValue(user, out known) && known != password)
                    throw new Fault("wrong password for '" + user + "'");
                passwords[user] = arg("newPassword") ?? password;
            }
            return HandOut(new Session(), ClientController);
        }

        string Client(Session session, string op) {
            if (op == "logout") {
                session.Open = false;
                return "";
            }
            Match asString = Regex.Match(op, "^get(\\w+Controller)AsString$");
            if (!asString.Success)
                throw new Fault(ClientController + ": no operation " + op);
            return HandOut(session, asString.Groups[1].Value + "EJB");
        }

        // The serviceId of a controller in a session: new the first time, the same after that.
        string HandOut(Session session, string controller) {
            string serviceId;
            if (!session.ServiceIds.TryGetValue(controller, out serviceId)) {
                serviceId = Guid.NewGuid().ToString("N");
                session.ServiceIds[controller] = serviceId;
                serviceIds[serviceId] = new KeyValuePair<Session, string>(session, controller);
            }
            return serviceId;
        }

        string Records(string service, string op, List<string> args) {
            string verb = Regex.Match(op, "^[a-z]+").Value, kind = op.Substring(verb.Length);
            while (Regex.IsMatch(kind, "(ById|ByID|ByName|s?List)$"))
                kind = Regex.Replace(kind, "(ById|ByID|ByName|s?List)$", "");
            SortedDictionary<long, string> kept;
            if (!records.TryGetValue(service + "/" + kind, out kept) && verb == "add")
                records[service + "/" + kind] = kept = new SortedDictionary<long, string>();
            long id = 0;
            bool byId = args.Count > 0 && long.TryParse(args[0], out id);
            if (verb == "add") {
                kept[++lastId] = Record(args);
                return lastId.ToString();
            }
            if (op.EndsWith("Field") && (verb == "set" || verb == "get")) {
                string value;
                if (verb == "set") {
                    fields[service + "/" + string.Join("/", args.Take(args.Count - 1))] = args.Last();
                    return "";
                }
                for (int n = args.Count; n > 0; n--)
                    if (fields.TryGetValue(service + "/" + string.Join("/", args.Take(n)), out value))
                        return value;
                throw new Fault(service + ": no field " + string.Join(" ", args));
            }
            // A kind is kept from its first add on; until then its reads, updates, deletes and lists are any other operation.
            if (kept == null)
                return Other(service, op, args);
            bool read = verb == "get" && Regex.IsMatch(op, "(ById|ByID)$");
            if (byId && (read || verb == "update" || verb == "delete" || verb == "remove")) {
                string record;
                if (!kept.TryGetValue(id, out record))
                    throw new Fault(service + ": no " + kind + " with id " + id);
                if (verb == "update")
                    kept[id] = Record(args.Skip(1).ToList());
                else if (!read)
                    kept.Remove(id);
                return read ? record : "";
            }
            if (verb == "get" && op.EndsWith("List"))
                return "<list>" + string.Concat(kept.Values.Select(r => r.StartsWith("<") ? r : Escape(r))) + "</list>";
            return Other(service, op, args);
        }

        static string Record(List<string> args) {
            return args.FirstOrDefault(a => a.TrimStart().StartsWith("<") && a.TrimEnd().EndsWith(">")) ?? string.Join(" ", args);
        }

        // An operation the rules above don't keep records for answers with a value computed from its request.
        string Other(string service, string op, List<string> args) {
            long number;
            bool flag;
            if (Longs.Contains(op) || Ints.Contains(op)) {
                string text = args.FirstOrDefault(a => !long.TryParse(a, out number) && !bool.TryParse(a, out flag));
                List<KeyValuePair<long, string>> all = records.Where(r => r.Key.StartsWith(service + "/")).SelectMany(r => r.Value).ToList();
                return text == null ? all.Count.ToString() : all.Where(r => r.Value.Contains(text)).Select(r => r.Key.ToString()).DefaultIfEmpty(all.Count.ToString()).First();
            }
            if (Booleans.Contains(op)) {
                string first = args.FirstOrDefault() ?? "";
                return (long.TryParse(first, out number) ? records.Values.Any(r => r.ContainsKey(number)) : first.Length > 0) ? "true" : "false";
            }
            return Echo(op, args);
        }

        static string Echo(string op, IEnumerable<string> args) {
            return string.Join(" ", new[] { op }.Concat(args));
        }
    }
}
