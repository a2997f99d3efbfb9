/*
 * Turns calls to its public methods into RPC-style SOAP requests to a remote endpoint for
 * reservations, charge-outs, pass-on, put-away and charge-out history. The constructor fixes the
 * endpoint URL and builds the header object that each method attaches to its request. Each method
 * packs its arguments, in declared order, into an object array and hands it with the operation
 * name to the inherited Invoke, which serializes the request, sends it synchronously and
 * deserializes the reply. Methods with a result read the first element of the returned array, and
 * void methods discard it. XML strings and numeric IDs pass through unchanged, with no parsing or
 * checking here.
 */
namespace ibm.com {
    /// <summary>
    /// The debugger steps over these proxy methods instead of into them, and the designer category
    /// makes the class open as code. Neither attribute changes what is sent at run time.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="RecordsOperationsControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class RecordsOperationsControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Each method's SoapHeader attribute names this field by string, so renaming the field
        /// means changing all of those strings. The field is public and is read at each call, so
        /// replacing it or changing its members affects every later request made through this
        /// instance.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// This is the only constructor, so every instance starts with a URL and a header that
        /// carries the given service ID.
        /// </summary>
        public RecordsOperationsControllerEJBService(string serviceId, string url)
        {
            // Url is inherited from the SOAP client base class, and Invoke posts every request to
            // this address.
            Url = url;
            // Each instance gets its own header object, so two proxies built with different
            // service IDs share no header state.
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
     


        /// <summary>
        /// The empty action string sends an empty SOAPAction value. Direction In writes irmHeader
        /// into the request only and never updates it from the response. The same pair of
        /// attributes is repeated on every method below.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public long addReservation(string strXML, int enumValidateUserForChargeOut) {
            // Invoke looks up this method's SOAP metadata by the name string, so the string must
            // match the C# method name. A SOAP fault from the server comes back as an exception
            // here, and this method does not catch it.
            object[] results = this.Invoke("addReservation", new object[] {
                        strXML,
                        enumValidateUserForChargeOut});
            // The result array's first element is the return value. The unboxing cast throws if
            // the reply deserializes to any type other than long.
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// A void operation still blocks until the reply arrives and still raises faults, even
        /// though the result array is dropped.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void updateReservation(long lReservationID, string strXML, int enumValidateUserForChargeOut)
        {
            // The compiler does not check what goes into an object array. If the long and int
            // entries were swapped, the mismatch would show only at run time, when the request is
            // serialized.
            this.Invoke("updateReservation", new object[] {
                        lReservationID,
                        strXML,
                        enumValidateUserForChargeOut});
        }
        
        /// <summary>
        /// Only the ID and the flag are sent, so a delete carries no XML body.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void deleteReservation(long lReservationID, int enumValidateUserForChargeOut)
        {
            this.Invoke("deleteReservation", new object[] {
                        lReservationID,
                        enumValidateUserForChargeOut});
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getReservationList() {
            // A parameterless operation needs an empty array rather than null. The header is still
            // attached.
            object[] results = this.Invoke("getReservationList", new object[0]);
            // The whole list arrives as one string, and callers must parse it themselves.
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getChargeOutFromReservation(long lReservationID) {
            object[] results = this.Invoke("getChargeOutFromReservation", new object[] {
                        lReservationID});
            return ((string)(results[0]));
        }

        /// <summary>
        /// The order here is ID, flag, then XML, which differs from addReservation. The array
        /// follows this method's own parameter list.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public long convertReservationToChargeOut(long lReservationID, int enumValidateUserForChargeOut, string strXML) {
            object[] results = this.Invoke("convertReservationToChargeOut", new object[] {
                        lReservationID,
                        enumValidateUserForChargeOut,
                        strXML});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getReservationListByUserID(long lUserID) {
            object[] results = this.Invoke("getReservationListByUserID", new object[] {
                        lUserID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// In RPC style the parameter names become element names on the wire. Renaming
        /// filePlanComponentId, including a change of case, would change the request the server
        /// receives.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getReservationListByFilePlanComponentID(long filePlanComponentId) {
            object[] results = this.Invoke("getReservationListByFilePlanComponentID", new object[] {
                        filePlanComponentId});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getReservationByID(long lReservationID) {
            object[] results = this.Invoke("getReservationByID", new object[] {
                        lReservationID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The result is a single long. It is unboxed directly, so a missing or differently typed
        /// value throws instead of returning a default.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public long getChargeOutIDForFilePlanComponentID(long lFilePlanComponentID) {
            object[] results = this.Invoke("getChargeOutIDForFilePlanComponentID", new object[] {
                        lFilePlanComponentID});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// Both dates travel as strings, and no formatting or parsing happens here. The server
        /// receives exactly the text the caller supplies.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public long passOn(long lChargeOutID, long lUserID, string strPassOnDate, string strChargeOutDueDate, int enumValidateUserForChargeOut) {
            // Five entries, in the same order as the parameter list: charge-out ID, user ID,
            // pass-on date, due date, flag.
            object[] results = this.Invoke("passOn", new object[] {
                        lChargeOutID,
                        lUserID,
                        strPassOnDate,
                        strChargeOutDueDate,
                        enumValidateUserForChargeOut});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// This is a batch variant of passOn. It takes XML of components instead of a single
        /// charge-out ID and returns nothing to the caller.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void passOnFilePlanComponentList(string strFPCXML, long lUserID, string strPassOnDate, string strChargeOutDueDate, int enumValidateUserForChargeOut)
        {
            this.Invoke("passOnFilePlanComponentList", new object[] {
                        strFPCXML,
                        lUserID,
                        strPassOnDate,
                        strChargeOutDueDate,
                        enumValidateUserForChargeOut});
        }
        
        /// <summary>
        /// This is a batch variant of putAway, with the component list passed as an XML string.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void putAwayFilePlanComponentList(string strFPCXML, string strPutAwayDate, int enumValidateUserForChargeOut)
        {
            this.Invoke("putAwayFilePlanComponentList", new object[] {
                        strFPCXML,
                        strPutAwayDate,
                        enumValidateUserForChargeOut});
        }
        
        /// <summary>
        /// The argument order is the same as addReservation: XML first, then the flag.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public long addChargeOut(string strXML, int enumValidateUserForChargeOut) {
            object[] results = this.Invoke("addChargeOut", new object[] {
                        strXML,
                        enumValidateUserForChargeOut});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// The put-away date is forwarded as raw text, like the dates in passOn.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void putAway(long lChargeOutID, string strPutAwayDate, int enumValidateUserForChargeOut)
        {
            this.Invoke("putAway", new object[] {
                        lChargeOutID,
                        strPutAwayDate,
                        enumValidateUserForChargeOut});
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void updateChargeOut(long lChargeOutID, string strXML, int enumValidateUserForChargeOut)
        {
            // The argument order is ID, XML, flag, the same as updateReservation.
            this.Invoke("updateChargeOut", new object[] {
                        lChargeOutID,
                        strXML,
                        enumValidateUserForChargeOut});
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void deleteChargeOut(long lChargeOutID, int enumValidateUserForChargeOut)
        {
            // Like deleteReservation, this sends only the ID and the flag.
            this.Invoke("deleteChargeOut", new object[] {
                        lChargeOutID,
                        enumValidateUserForChargeOut});
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getChargeOutList() {
            // There are no arguments, so the empty array is passed.
            object[] results = this.Invoke("getChargeOutList", new object[0]);
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getChargeOutListByUserID(long lUserID) {
            // A single user ID is the only argument.
            object[] results = this.Invoke("getChargeOutListByUserID", new object[] {
                        lUserID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getChargeOutByID(long lChargeOutID) {
            // The server's string is returned unchanged.
            object[] results = this.Invoke("getChargeOutByID", new object[] {
                        lChargeOutID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The clause is forwarded as a plain string, unchanged, and the server's long result is
        /// returned.
        /// </summary>
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public long purgeChargeOutHistory(string strWhereClause) {
            object[] results = this.Invoke("purgeChargeOutHistory", new object[] {
                        strWhereClause});
            return ((long)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public string getChargeOutHistoryList(long lFilePlanComponentID) {
            // This is keyed by component ID, unlike getChargeOutByID, which is keyed by charge-out
            // ID.
            object[] results = this.Invoke("getChargeOutHistoryList", new object[] {
                        lFilePlanComponentID});
            return ((string)(results[0]));
        }
        
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction=System.Web.Services.Protocols.SoapHeaderDirection.In)]
        public void deleteChargeOutHistoryList(string strXML)
        {
            // The only argument is an XML string, and nothing is returned.
            this.Invoke("deleteChargeOutHistoryList", new object[] {
                        strXML});
        }
    }
}
