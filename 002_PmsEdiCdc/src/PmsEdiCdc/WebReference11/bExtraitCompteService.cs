namespace PmsEdiCdc.WebReference11 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    using System.ComponentModel;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bExtraitCompteBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bExtraitCompteService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private System.Threading.SendOrPostCallback oExtraitCompteOperationCompleted;
        
        private System.Threading.SendOrPostCallback oExtraitCompte_tActionOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        private tENTETE eNTETEField;
        
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        public event oExtraitCompteCompletedEventHandler oExtraitCompteCompleted;
        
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
