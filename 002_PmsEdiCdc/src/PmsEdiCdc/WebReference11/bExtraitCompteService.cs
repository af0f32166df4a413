namespace PmsEdiCdc.WebReference11 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    using System.ComponentModel;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class bExtraitCompteService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private System.Threading.SendOrPostCallback oExtraitCompteOperationCompleted;
        
        private System.Threading.SendOrPostCallback oExtraitCompte_tActionOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        public event oExtraitCompteCompletedEventHandler oExtraitCompteCompleted;
        
        public event oExtraitCompte_tActionCompletedEventHandler oExtraitCompte_tActionCompleted;
        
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
