/*
 * Wraps a remote SOAP service behind typed C# methods. Each public method packs its arguments into
 * an object array in declared order and passes it, with the operation name, to the inherited
 * synchronous Invoke. Methods that return something then unbox or cast the first element of the
 * reply. The operations cover pick lists and their entries, profiles, defaults, their images, and
 * their assignment to users and groups. Most data travels as XML text that this class never
 * parses. The constructor must run first, since it sets the endpoint URL and builds the header
 * object that every operation attaches as an inbound SOAP header.
 */
namespace ibm.com {
    using System.Diagnostics;
    using System.Web.Services;
    using System.ComponentModel;
    using System.Web.Services.Protocols;
    using System;
    using System.Xml.Serialization;

    /// <summary>
    /// The debugger steps over these members, and designers open the class as code. The binding
    /// attribute names the SOAP binding and the namespace that the per-method attributes below
    /// belong to.
    /// </summary>
    [DebuggerStepThroughAttribute()]
    [DesignerCategoryAttribute("code")]
    [WebServiceBindingAttribute(Name="ComponentDesignControllerEJBSoapBinding", Namespace="http://ibm.com")]
    public class ComponentDesignControllerEJBService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        /// <summary>
        /// Header object sent with every call. Each operation's SoapHeader attribute names this
        /// field, so the framework reads it at each Invoke and serializes it into the request only;
        /// with direction In it is never read back from replies. Because it is one public field per
        /// instance, changing it, such as its serviceId, alters every later call made through this
        /// instance.
        /// </summary>
        public IRMHeader irmHeader;
        
        /// <summary>
        /// Sets the inherited Url that Invoke posts to and creates the header carrying the given
        /// serviceId. This constructor checks neither argument, so a wrong URL only shows up when
        /// the first operation is invoked.
        /// </summary>
        public ComponentDesignControllerEJBService(string serviceId, string url) {            
        	this.Url = url;
        	irmHeader = new IRMHeader();
        	irmHeader.serviceId = serviceId;
        }
        
        /// <summary>
        /// RPC-style operation whose reply element named return becomes results[0]. Example:
        /// addPickList("Colors", 2) sends the array {"Colors", 2}; if the reply carries 42, it
        /// arrives boxed as a long and the cast yields 42.
        /// </summary>
        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
	public System.Int64 addPickList(string name, int dataType) {
            // The string passed to Invoke must equal this method's C# name, because the framework
            // looks up the method's SOAP metadata by that name, so renaming one without the other
            // breaks the call. Invoke blocks until the reply arrives, and a SOAP fault from the
            // server surfaces as a SoapException.
            object[] results = this.Invoke("addPickList", new object[] {
                        name,
                        dataType});
            // Unboxing cast: it succeeds only if the deserialized value is a boxed Int64. It
            // throws InvalidCastException for any other boxed type and NullReferenceException if
            // null comes back.
            return ((System.Int64)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void deletePickList(System.Int64 pickListId) {
            // Operations without a return value discard the array Invoke returns, so success means
            // only that no exception was raised.
            this.Invoke("deletePickList", new object[] {
                        pickListId});
        }

        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        public string getPickListById(System.Int64 pickListId) {
            // The pick list id goes out as a long, and whatever text the server returns is handed
            // back unchanged.
            object[] results = this.Invoke("getPickListById", new object[] {
                        pickListId});
            // Reference cast to string: a null result passes through as null instead of throwing,
            // so callers of the string-returning operations must handle null themselves.
            return ((string)(results[0]));
        }

        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updatePickList(System.Int64 pickListId, string name) {
            // The array order must follow the parameter order, because the values are serialized
            // positionally against this method's signature; swapping pickListId and name here
            // would misassign them.
            this.Invoke("updatePickList", new object[] {
                        pickListId,
                        name});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getPickListList(int blockStart, int blockSize) {
            // blockStart and blockSize go to the server unchanged, because this client applies no
            // range check, so zero or negative values reach the service as given. Example:
            // getPickListList(0, 50) sends {0, 50} and returns the reply text as is.
            object[] results = this.Invoke("getPickListList", new object[] {
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
	public System.Int64 addPickListEntry(System.Int64 pickListId, string value) {
            // The pick list id comes first and the entry value second, matching the signature.
            object[] results = this.Invoke("addPickListEntry", new object[] {
                        pickListId,
                        value});
            // Same unboxing rule as addPickList: the reply must be a boxed Int64.
            return ((System.Int64)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void deletePickListEntry(System.Int64 entryId) {
            // Takes an entry id, not a pick list id, so it removes a single entry.
            this.Invoke("deletePickListEntry", new object[] {
                        entryId});
        }

        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void deletePickListEntryListForUser(string xml, System.Int64 userId) {
            // The xml text is sent as one string argument. This class neither builds nor validates
            // it, so its content rests entirely with the caller and the server.
            this.Invoke("deletePickListEntryListForUser", new object[] {
                        xml,
                        userId});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getPickListEntryList(System.Int64 pickListId, int blockStart, int blockSize) {
            // Three values in signature order: the pick list id scopes the request, and the block
            // values pass through unchanged as in getPickListList.
            object[] results = this.Invoke("getPickListEntryList", new object[] {
                        pickListId,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getPickListEntryListForUser(System.Int64 pickListId, System.Int64 userId) {
            // Both ids are longs, and their positions matter. Passing userId first would send it
            // where the service expects the pick list id.
            object[] results = this.Invoke("getPickListEntryListForUser", new object[] {
                        pickListId,
                        userId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getPickListEntryById(System.Int64 entryId) {
            // Looks up by entry id and returns the reply text, or null if none came back.
            object[] results = this.Invoke("getPickListEntryById", new object[] {
                        entryId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void addPickListEntryListForUser(string xml, System.Int64 userId) {
            // Mirrors deletePickListEntryListForUser: same argument order (xml, then userId) and
            // no local handling of the XML.
            this.Invoke("addPickListEntryListForUser", new object[] {
                        xml,
                        userId});
        }

        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        public void updatePickListEntry(System.Int64 entryId, string value) {
            // The entry id is followed by the new value; nothing is returned to confirm the
            // change.
            this.Invoke("updatePickListEntry", new object[] {
                        entryId,
                        value});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getEmptyProfile(System.Int64 filePlanCompDefID) {
            // Sends one long id and returns whatever profile text the server builds for it. The
            // result is not checked locally.
            object[] results = this.Invoke("getEmptyProfile", new object[] {
                        filePlanCompDefID});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
	public System.Int64 addProfile(string xml) {
            // The profile goes up as raw XML. The id in the reply is unboxed under the same rule
            // as addPickList.
            object[] results = this.Invoke("addProfile", new object[] {
                        xml});
            return ((System.Int64)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void deleteProfile(System.Int64 profileId) {
            // Deletes by profile id; any server refusal arrives as an exception from Invoke.
            this.Invoke("deleteProfile", new object[] {
                        profileId});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileByName(string definitionName, string profileName) {
            // Two strings in a fixed order, definition name then profile name; reversing them
            // still serializes without error, because both are strings.
            object[] results = this.Invoke("getProfileByName", new object[] {
                        definitionName,
                        profileName});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileById(System.Int64 profileId) {
            // Single-id lookup that returns the reply string unchanged.
            object[] results = this.Invoke("getProfileById", new object[] {
                        profileId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileList() {
            // The operation takes no parameters, so an empty array is passed; Invoke still
            // requires an array whose length matches the method's parameters.
            object[] results = this.Invoke("getProfileList", new object[0]);
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileListByComponentDefinitionId(System.Int64 definitonId) {
            // In an RPC request, parameter names become element names, so renaming definitonId
            // changes what the server receives.
            object[] results = this.Invoke("getProfileListByComponentDefinitionId", new object[] {
                        definitonId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void updateProfile(System.Int64 profileId, string profile) {
            // The profile text is sent as is after the id. It is a plain string, so the caller
            // decides its format.
            this.Invoke("updateProfile", new object[] {
                        profileId,
                        profile});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void updateProfileImage(System.Int64 profileId, string profileImage) {
            // Sends the image as a string, whatever encoding the caller already applied; this
            // class does no conversion.
            this.Invoke("updateProfileImage", new object[] {
                        profileId,
                        profileImage});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultByName(string definitionName, string defaultName) {
            // Same two-string pattern as getProfileByName, with definition name first and default
            // name second.
            object[] results = this.Invoke("getDefaultByName", new object[] {
                        definitionName,
                        defaultName});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultById(System.Int64 defaultId) {
            // Single-id lookup for a default, returning the reply string or null.
            object[] results = this.Invoke("getDefaultById", new object[] {
                        defaultId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultList() {
            // Parameterless like getProfileList, so it also passes an empty argument array.
            object[] results = this.Invoke("getDefaultList", new object[0]);
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultListByDefinitionId(System.Int64 definitionId) {
            // Narrows the default list to one definition id and returns the text unchanged.
            object[] results = this.Invoke("getDefaultListByDefinitionId", new object[] {
                        definitionId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void deleteDefault(System.Int64 defaultId) {
            // Deletes by default id; nothing is returned on success.
            this.Invoke("deleteDefault", new object[] {
                        defaultId});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
	public System.Int64 addDefault(string xml) {
            // Parallels addProfile: XML in, a boxed Int64 id out, unboxed with the same failure
            // cases.
            object[] results = this.Invoke("addDefault", new object[] {
                        xml});
            return ((System.Int64)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void updateDefaultImage(System.Int64 defaultId, string defaultImage) {
            // Same shape as updateProfileImage, applied to a default id.
            this.Invoke("updateDefaultImage", new object[] {
                        defaultId,
                        defaultImage});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void updateDefault(System.Int64 defaultId, string xml) {
            // The id comes before the XML, the reverse of neither being checked here.
            this.Invoke("updateDefault", new object[] {
                        defaultId,
                        xml});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void setDefaultListForUserGroup(System.Int64 defaultId, string xml) {
            // Sends the default id with an XML string. Compare deleteDefaultListForUserGroup,
            // which takes the same arguments in the same order, so only the operation name tells
            // the two calls apart.
            this.Invoke("setDefaultListForUserGroup", new object[] {
                        defaultId,
                        xml});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void deleteDefaultListForUserGroup(System.Int64 defaultId, string xml) {
            // Only the operation name distinguishes this from setDefaultListForUserGroup, so the
            // string must not be copied over unchanged.
            this.Invoke("deleteDefaultListForUserGroup", new object[] {
                        defaultId,
                        xml});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultListForUserGroup(System.Int64 userId, System.Int64 definitionId) {
            // userId comes before definitionId here. Both are longs, so a swap compiles and
            // serializes silently.
            object[] results = this.Invoke("getDefaultListForUserGroup", new object[] {
                        userId,
                        definitionId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getUserGroupListByDefaultId(System.Int64 defaultId, int usrGrpTyp, string filter, int blockStart, int blockSize) {
            // Five values in signature order: the default id, the usrGrpTyp integer, the filter
            // string and the two block values. All go out unchanged, and filter may be null, since
            // this client does not check it.
            object[] results = this.Invoke("getUserGroupListByDefaultId", new object[] {
                        defaultId,
                        usrGrpTyp,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void setProfileListForUserGroup(System.Int64 profileId, string xml) {
            // Same argument pattern as setDefaultListForUserGroup, keyed by a profile id.
            this.Invoke("setProfileListForUserGroup", new object[] {
                        profileId,
                        xml});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public void deleteProfileListForUserGroup(System.Int64 profileId, string xml) {
            // Paired with setProfileListForUserGroup; only the operation name differs.
            this.Invoke("deleteProfileListForUserGroup", new object[] {
                        profileId,
                        xml});
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileListForUserGroup(System.Int64 userId, System.Int64 definitionId) {
            // Same argument order as getDefaultListForUserGroup: userId first, then definitionId.
            object[] results = this.Invoke("getProfileListForUserGroup", new object[] {
                        userId,
                        definitionId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getUserGroupListByProfileId(System.Int64 profileId, int usrGrpTyp, string filter, int blockStart, int blockSize) {
            // Same five-argument layout as getUserGroupListByDefaultId, with a profile id in the
            // first position.
            object[] results = this.Invoke("getUserGroupListByProfileId", new object[] {
                        profileId,
                        usrGrpTyp,
                        filter,
                        blockStart,
                        blockSize});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultImageByName(string definitionName, string defaultName) {
            // Takes the same two-name lookup as getDefaultByName but calls a separate operation,
            // returning the image text instead.
            object[] results = this.Invoke("getDefaultImageByName", new object[] {
                        definitionName,
                        defaultName});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getDefaultImageById(System.Int64 defaultId) {
            // Image lookup by default id. Like the other string results, it may be null.
            object[] results = this.Invoke("getDefaultImageById", new object[] {
                        defaultId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileImageById(System.Int64 profileId) {
            // Image lookup by profile id, returned exactly as the server sent it.
            object[] results = this.Invoke("getProfileImageById", new object[] {
                        profileId});
            return ((string)(results[0]));
        }

        [SoapRpcMethod("", RequestNamespace="http://ibm.com", ResponseNamespace="http://ibm.com")]
        [return: System.Xml.Serialization.SoapElementAttribute("return")]
        [SoapHeader("irmHeader", Direction=SoapHeaderDirection.In)]
        public string getProfileImageByName(string definitionName, string profileName) {
            // Definition name first, then profile name, as in getProfileByName.
            object[] results = this.Invoke("getProfileImageByName", new object[] {
                        definitionName,
                        profileName});
            return ((string)(results[0]));
        }
    }
}
