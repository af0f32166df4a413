namespace PmsEdiCdc.WebReference11 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    using System.ComponentModel;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "1.1.4322.2032")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bExtraitCompteBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bExtraitCompteBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction=System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ExtraitCompte", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("EXTRAIT", Namespace="elements.schema.notaire.edi.icdc.fr")]
        public tEXTRAIT oExtraitCompte(
                    [System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tDEM DEM) {
            object[] results = this.Invoke("oExtraitCompte", new object[] {
                        DEM});
            return ((tEXTRAIT)(results[0]));
        }
    }
}
