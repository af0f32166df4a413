// CDC EDI notarial web services, version 8.5: the SOAP client classes (one SOAPAction per operation) used by the callers, in the form of the generated proxies; after the 8.x contract (003_ServiceReal/src b*Bind.vb).

namespace PmsEdiCdc.WebReference85 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    using System.ComponentModel;
    

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bHabilitationBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bHabilitationBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        /// <remarks/>
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction=System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#Habilitation", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("MSG", Namespace="elements.schema.notaire.edi.icdc.fr")]
        public tMSG oHabilitation([System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tDEM DEM) {
            object[] results = this.Invoke("oHabilitation", new object[] {
                        DEM});
            return ((tMSG)(results[0]));
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bValidationVirementBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bValidationVirementBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        /// <remarks/>
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction=System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ValidationVirement", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("AVOPERE", Namespace="elements.schema.notaire.edi.icdc.fr")]
        public tAVOPERE oValidationVirement([System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tVIREMENT VIREMENT) {
            object[] results = this.Invoke("oValidationVirement", new object[] {
                        VIREMENT});
            return ((tAVOPERE)(results[0]));
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bValidationVirementMultiBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bValidationVirementMultiBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        /// <remarks/>
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction=System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ValidationVirementMulti", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("AVOPERE", Namespace="elements.schema.notaire.edi.icdc.fr")]
        public tAVOPERE oValidationVirementMulti([System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tVIREMENT VIREMENT) {
            object[] results = this.Invoke("oValidationVirementMulti", new object[] {
                        VIREMENT});
            return ((tAVOPERE)(results[0]));
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bAvisOpereBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bAvisOpereBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        /// <remarks/>
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction=System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisOpere", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("AVOPERE", Namespace="elements.schema.notaire.edi.icdc.fr")]
        public tAVOPERE oAvisOpere([System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tDEM DEM) {
            object[] results = this.Invoke("oAvisOpere", new object[] {
                        DEM});
            return ((tAVOPERE)(results[0]));
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    public delegate void oAvisReceptionCompletedEventHandler(object sender, System.ComponentModel.AsyncCompletedEventArgs e);
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    public delegate void oExtraitCompteCompletedEventHandler(object sender, oExtraitCompteCompletedEventArgs e);
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class oExtraitCompteCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal oExtraitCompteCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <remarks/>
        public tEXTRAIT Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((tEXTRAIT)(this.results[0]));
            }
        }
    }
}
