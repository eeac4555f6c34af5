namespace SetOffset.MXCommon {
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;

    /// <summary>
    /// This is a SOAP client for the unit's MXCommon binding, sent in RPC style like the MX370x
    /// client. It holds only the calls the programs make.
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="MXCommon", Namespace="http://tempuri.org/MXCommon.xsd")]
    public class MXCommon : SoapHttpClientProtocol {

        /// <summary>
        /// The module type string, for example "MX3701-8-ABC", comes back as bytes.
        /// </summary>
        [SoapRpcMethod("", RequestNamespace="http://tempuri.org/MXCommon.xsd", ResponseNamespace="http://tempuri.org/MXCommon.xsd")]
        [return: SoapElement("iReturnValue")]
        public int GetModuleType(out byte[] pcModuleType) {
            object[] results = this.Invoke("GetModuleType", new object[0]);
            pcModuleType = ((byte[])(results[1]));
            return ((int)(results[0]));
        }
    }
}
