/*
 * Calls a remote SOAP service over HTTP. Each operation method packs its arguments, in signature
 * order, into an object array and passes it with the operation name to the inherited Invoke. It
 * then casts the first element of the returned array to the declared return type, or discards the
 * result when the method returns void. The constructor must run first: it sets the endpoint Url
 * and creates the irmHeader object, whose serviceId goes out with every request through the
 * SoapHeader attribute on each operation. No method checks its arguments, so any rejection or
 * fault surfaces as an exception thrown from Invoke.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.ComponentModel;
    using System.Web.Services.Protocols;
    using System;
    using System.Xml.Serialization;

    /// <summary>
    /// The debugger steps over members of this class instead of into them, and the designer
    /// category makes the file open in code view. The binding attribute names the SOAP binding and
    /// XML namespace that the operations below are described against.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name = "FilePlanComponentControllerEJBSoapBinding", Namespace = "http://ibm.com")]
    public class FilePlanComponentControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
    
        /// <summary>
        /// The name of this field must stay exactly "irmHeader", because every SoapHeaderAttribute
        /// below refers to it by that string and the framework finds the member by name. It is
        /// public, so a caller can change serviceId between calls, and the change applies to all
        /// later requests made through this instance.
        /// </summary>
        public IRMHeader irmHeader;

        /// <summary>
        /// Url must be set before any call, since Invoke posts each request there. The header is
        /// created per instance, so two proxies built with different service ids never share one.
        /// For example, constructing with "svcA" makes every later request carry serviceId "svcA".
        /// </summary>
        public FilePlanComponentControllerEJBService(string serviceId, string url) {
            this.Url = url;
            irmHeader = new IRMHeader();
            irmHeader.serviceId = serviceId;
        }
        
        /// <summary>
        /// Direction In means the header is written into the outgoing request and nothing from the
        /// response is read back into irmHeader. The empty first argument of SoapRpcMethod is the
        /// SOAPAction value, and RPC style wraps the parameters in an element named after the
        /// operation, in the given namespace.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addFilePlanComponent(long definitionId, string filePlanXml, long parentFilePlanCompID) {
            // The string given to Invoke must match this C# method's name, because Invoke looks up
            // the method's attributes and parameter list by that name. Renaming one without the
            // other makes the call fail before anything is sent.
            object[] results = this.Invoke("addFilePlanComponent", new object[] {
                        definitionId,
                        filePlanXml,
                        parentFilePlanCompID});
            // The first result element is unboxed to long, so a null or differently typed value
            // throws here instead of yielding a default. A null throws NullReferenceException and
            // a mismatched type throws InvalidCastException.
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// Returns the service's string unchanged. Casting a null result to string gives null
        /// rather than throwing, so callers of any string-returning operation here must be ready
        /// for null.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentById(long filePlanComponentId) {
            object[] results = this.Invoke("getFilePlanComponentById", new object[] {
                        filePlanComponentId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Any int is forwarded as recordHostAction without a range check. The string result is
        /// returned as received, so its content must be checked by the caller.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string deleteFilePlanComponent(long filePlanComponentId, int recordHostAction) {
            object[] results = this.Invoke("deleteFilePlanComponent", new object[] {
                        filePlanComponentId,
                        recordHostAction});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Looks a component up by bar code instead of by id. A null barCode is not rejected here;
        /// it is handed to the serializer as is.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentByBarCode(string barCode) {
            object[] results = this.Invoke("getFilePlanComponentByBarCode", new object[] {
                        barCode});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Returns a long, so the same unboxing rule as in addFilePlanComponent applies: a null
        /// result throws instead of giving 0.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long getFilePlanComponentPrimaryViewId(long filePlanComponentId) {
            object[] results = this.Invoke("getFilePlanComponentPrimaryViewId", new object[] {
                        filePlanComponentId});
            return ((long)(results[0]));
        }

        /// <summary>
        /// Takes a definition id rather than a component id, unlike most lookups in this class. The
        /// returned string is passed through untouched.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentStructure(long definitionId) {
            object[] results = this.Invoke("getFilePlanComponentStructure", new object[] {
                        definitionId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Sends the id, the XML text and forceUpdate in that order. The XML is not parsed or
        /// validated locally, so malformed input only fails on the service side.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string updateFilePlanComponent(long filePlanComponentId, string componentXML, bool forceUpdate) {
            object[] results = this.Invoke("updateFilePlanComponent", new object[] {
                        filePlanComponentId,
                        componentXML,
                        forceUpdate});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Reads one named field of a component as a string. No name checking happens here, so a
        /// misspelt fieldName is only detected remotely, if at all.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getFilePlanComponentField(long filePlanComponentId, string fieldName) {
            object[] results = this.Invoke("getFilePlanComponentField", new object[] {
                        filePlanComponentId,
                        fieldName});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Invoke's result is discarded, so a failed update shows up only as an exception from
        /// Invoke. Reading the value back with getFilePlanComponentField is the way to confirm what
        /// was stored.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setFilePlanComponentField(long filePlanComponentId, string fieldName, string fieldValue) {
            this.Invoke("setFilePlanComponentField", new object[] {
                        filePlanComponentId,
                        fieldName,
                        fieldValue});
        }
        
        /// <summary>
        /// Both arguments are plain strings forwarded verbatim, and the returned string is handed
        /// back without interpretation.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAutoClassifyString(string autoClassifyProg, string objectToAutoClassify) {
            object[] results = this.Invoke("getAutoClassifyString", new object[] {
                        autoClassifyProg,
                        objectToAutoClassify});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// blockSize and startFlg are passed through as is, and this method keeps no position
        /// between calls. Fetching further blocks therefore means calling again, with any
        /// continuation state handled by the caller and the service.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getRegisteredPermissionDescendants(long filePlanComponentID, int blockSize, bool startFlg, long recordHostId) {
            object[] results = this.Invoke("getRegisteredPermissionDescendants", new object[] {
                        filePlanComponentID,
                        blockSize,
                        startFlg,
                        recordHostId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The whole source list travels as a single string, with no splitting or formatting
        /// applied here. Nothing is returned, so success is inferred from the absence of an
        /// exception.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void addSource(long filePlanComponentId, string sourceList) {
            this.Invoke("addSource", new object[] {
                        filePlanComponentId,
                        sourceList});
        }
        
        /// <summary>
        /// Mirrors addSource for targets: one opaque list string, no return value, and errors only
        /// as exceptions from Invoke.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void addTarget(long filePlanComponentId, string targetList) {
            this.Invoke("addTarget", new object[] {
                        filePlanComponentId,
                        targetList});
        }
        
        /// <summary>
        /// Takes a list of components as one string rather than a single id, and returns the
        /// service's string unchanged.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAllowedLocalActionList(string filePlanComponentList) {
            object[] results = this.Invoke("getAllowedLocalActionList", new object[] {
                        filePlanComponentList});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Same pattern as getAllowedLocalActionList, but it also sends recordHostID after the
        /// list. The argument order in the array must stay as the signature declares it.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAllowedHostActionList(string hostRecordList, long recordHostID) {
            object[] results = this.Invoke("getAllowedHostActionList", new object[] {
                        hostRecordList,
                        recordHostID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Scoped by both a component id and a view id, sent in that order.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAllowedSourceList(long filePlanComponentId, long filePlanViewId) {
            object[] results = this.Invoke("getAllowedSourceList", new object[] {
                        filePlanComponentId,
                        filePlanViewId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Takes the same parameters as getAllowedSourceList but calls a different operation.
        /// Swapping the two operation names would silently query the other list.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getAllowedTargetList(long filePlanComponentId, long filePlanViewId) {
            object[] results = this.Invoke("getAllowedTargetList", new object[] {
                        filePlanComponentId,
                        filePlanViewId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The operation name "removeFromSource" is not parallel to "removeTarget" below. Each
        /// string must stay exactly as it is, since it names both the C# method and the remote
        /// operation.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void removeFromSource(long filePlanComponentId, long sourceId, long filePlanViewId) {
            this.Invoke("removeFromSource", new object[] {
                        filePlanComponentId,
                        sourceId,
                        filePlanViewId});
        }
        
        /// <summary>
        /// Sends three longs positionally; mixing up targetId and filePlanViewId would not be
        /// caught locally, because both are long.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void removeTarget(long filePlanComponentId, long targetId, long filePlanViewId) {
            this.Invoke("removeTarget", new object[] {
                        filePlanComponentId,
                        targetId,
                        filePlanViewId});
        }
        
        /// <summary>
        /// Unlike setTarget, this takes a partId and returns a string. The array order viewId,
        /// component, old source, new source, partId must match the signature.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string setSource(long viewId, long filePlanComponentId, long oldSourceId, long newSourceId, long partId) {
            object[] results = this.Invoke("setSource", new object[] {
                        viewId,
                        filePlanComponentId,
                        oldSourceId,
                        newSourceId,
                        partId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Returns nothing and has no partId, so it cannot report a result the way setSource does.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void setTarget(long viewId, long filePlanComponentId, long oldTargetId, long newTargetId) {
            this.Invoke("setTarget", new object[] {
                        viewId,
                        filePlanComponentId,
                        oldTargetId,
                        newTargetId});
        }
        
        /// <summary>
        /// Sends a component id and a permission list string, and returns the service's string
        /// unchanged.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string addPermissions(long filePlanComponentID, string permissionList) {
            object[] results = this.Invoke("addPermissions", new object[] {
                        filePlanComponentID,
                        permissionList});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Same parameters and pattern as addPermissions, under a different operation name.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string changePermissions(long filePlanComponentID, string permissionList) {
            object[] results = this.Invoke("changePermissions", new object[] {
                        filePlanComponentID,
                        permissionList});
            return ((string)(results[0]));
        }

        /// <summary>
        /// Unlike the other permission calls, this returns a long. A null result therefore throws
        /// on unboxing instead of coming back as null.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long setPermissions(long filePlanComponentID, string permissionList) {
            object[] results = this.Invoke("setPermissions", new object[] {
                        filePlanComponentID,
                        permissionList});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// Same shape as addPermissions and changePermissions: the list goes out as one string and
        /// the string result comes back as is.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string deletePermissions(long filePlanComponentID, string permissionList) {
            object[] results = this.Invoke("deletePermissions", new object[] {
                        filePlanComponentID,
                        permissionList});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// resetDescendentsFlg is serialized as a boolean after the id. Nothing about descendants
        /// is done locally.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string inheritFromParent(long filePlanComponentID, bool resetDescendentsFlg) {
            object[] results = this.Invoke("inheritFromParent", new object[] {
                        filePlanComponentID,
                        resetDescendentsFlg});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Sends only the component id and returns the string result.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string resetDescendents(long filePlanComponentID) {
            object[] results = this.Invoke("resetDescendents", new object[] {
                        filePlanComponentID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Five positional parameters, with blockStart and blockSize as ints. A null filter is not
        /// replaced with a default here.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPermissionList(long filePlanComponentID, long filePlanCompDefinitionID, string filter, int blockStart, int blockSize) {
            object[] results = this.Invoke("getPermissionList", new object[] {
                        filePlanComponentID,
                        filePlanCompDefinitionID,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        /// <summary>
        /// The DateTime goes through the SOAP serializer, so its Kind (Local, Utc or Unspecified)
        /// affects the offset written into the request. Results are discarded.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void supercede(long supercedingFPCId, long supercededFPCId, System.DateTime supercedeDate, long viewId) {
            this.Invoke("supercede", new object[] {
                        supercedingFPCId,
                        supercededFPCId,
                        supercedeDate,
                        viewId});
        }
        
        /// <summary>
        /// Takes only the component id; the identity the service evaluates is not passed as an
        /// argument here.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getEffectiveUserPermissionsList(long filePlanComponentID) {
            object[] results = this.Invoke("getEffectiveUserPermissionsList", new object[] {
                        filePlanComponentID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// referenceDate is a string, unlike supercede's DateTime, so no date conversion happens
        /// locally and its format is entirely up to the caller.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getNextEligiblePhase(long filePlanComponentID, string referenceDate, long phaseID) {
            object[] results = this.Invoke("getNextEligiblePhase", new object[] {
                        filePlanComponentID,
                        referenceDate,
                        phaseID});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The count comes back as a long and is unboxed, so a null response throws rather than
        /// giving zero.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long getDescendentsCount(long filePlanComponentId, long filePlanViewId) {
            object[] results = this.Invoke("getDescendentsCount", new object[] {
                        filePlanComponentId,
                        filePlanViewId});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// Returns an int taken straight from the response. A null result throws
        /// NullReferenceException on unboxing.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public int isFilePlanComponentDeleteAllowed(long filePlanComponentId) {
            object[] results = this.Invoke("isFilePlanComponentDeleteAllowed", new object[] {
                        filePlanComponentId});
            return ((int)(results[0]));
        }
        
        /// <summary>
        /// Places the new component by a path string instead of a parent id. dualNamingOption is
        /// forwarded without a range check.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addFilePlanComponentToFullPath(long definitionId, string filePlanXml, string fullPath, int dualNamingOption) {
            object[] results = this.Invoke("addFilePlanComponentToFullPath", new object[] {
                        definitionId,
                        filePlanXml,
                        fullPath,
                        dualNamingOption});
            return ((long)(results[0]));
        }

        /// <summary>
        /// Like addFilePlanComponent, with partId appended as a fourth argument, and the new id
        /// unboxed as a long.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addFilePlanComponentToPartition(long definitionId, string filePlanXml, long parentFilePlanCompID, long partId) {
            object[] results = this.Invoke("addFilePlanComponentToPartition", new object[] {
                        definitionId,
                        filePlanXml,
                        parentFilePlanCompID,
                        partId});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// Sends a component id and XML text, and returns the service's long after unboxing it.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long addPartition(long fpcId, string xml) {
            object[] results = this.Invoke("addPartition", new object[] {
                        fpcId,
                        xml});
            return ((long)(results[0]));
        }
        
        /// <summary>
        /// Returns the partition's string representation unchanged, or null if the response carries
        /// none.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getPartitionById(long partId) {
            object[] results = this.Invoke("getPartitionById", new object[] {
                        partId});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Result discarded; failures appear only as exceptions from Invoke.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updatePartition(long partId, string xml) {
            this.Invoke("updatePartition", new object[] {
                        partId,
                        xml});
        }
        
        /// <summary>
        /// Sends two member ids and a view id; their order in the array decides which id lands in
        /// which parameter.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void addToSet(long memberFpcId1, long memberFpcId2, long viewId) {
            this.Invoke("addToSet", new object[] {
                        memberFpcId1,
                        memberFpcId2,
                        viewId});
        }
        
        /// <summary>
        /// Takes a single member id plus a view id, and returns nothing.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void removeFromSet(long memberFpcId, long viewId) {
            this.Invoke("removeFromSet", new object[] {
                        memberFpcId,
                        viewId});
        }
        
        /// <summary>
        /// Mirrors deleteFilePlanComponent for partitions: the int action is forwarded unchecked
        /// and the string result is returned as is.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string deletePartition(long partId, int recordHostAction) {
            object[] results = this.Invoke("deletePartition", new object[] {
                        partId,
                        recordHostAction});
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// blockStart and blockSize are forwarded ints; no looping over blocks happens here.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public string getMembersOfSet(long memberFpcId, long viewId, int blockStart, int blockSize) {
            object[] results = this.Invoke("getMembersOfSet", new object[] {
                        memberFpcId,
                        viewId,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        /// <summary>
        /// The id is unboxed from the first result element, so a null response throws.
        /// </summary>
        [System.Web.Services.Protocols.SoapHeaderAttribute("irmHeader", Direction = System.Web.Services.Protocols.SoapHeaderDirection.In)]
        [System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public long getLastSetMemberId(long memberFpcId, long viewId) {
            object[] results = this.Invoke("getLastSetMemberId", new object[] {
                        memberFpcId,
                        viewId});
            return ((long)(results[0]));
        }
    }
}
