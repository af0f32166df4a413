namespace PmsEdiCdc.WebReference11 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    using System.ComponentModel;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "1.1.4322.2032")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bExtraitCompteBinding", Namespace="urn:ws-extraitcompte")]
    public partial class bExtraitCompteBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE")]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("EXTRAIT", Namespace="urn:ws-extraitcompte", IsNullable=false)]
        public tEXTRAIT oExtraitCompte(
                    [System.Xml.Serialization.XmlElementAttribute("DEM", Namespace="urn:ws-extraitcompte", IsNullable=false)] tDEM DEM) {
            object[] results = this.Invoke("oExtraitCompte", new object[] {
                        DEM});
            return ((tEXTRAIT)(results[0]));
        }
    }
}
