/*
 * SOAP header type carrying the service identifier that both proxies send with each call.
 */
namespace ibm.com {
    using System.Web.Services.Protocols;
    
    
    public class IRMHeader : System.Web.Services.Protocols.SoapHeader {
        
        public string serviceId;
    }
}
