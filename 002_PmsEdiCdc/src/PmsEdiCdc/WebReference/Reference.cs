#pragma warning disable 1591

namespace PmsEdiCdc.WebReference {
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System;
    using System.Web.Services.Protocols;
    using System.Web.Services;
    using System.ComponentModel;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bAvisReceptionBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bAvisReceptionBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        private System.Threading.SendOrPostCallback oAvisReceptionOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        public bAvisReceptionBind() {
            if ((this.IsLocalFileSystemWebService(this.Url) == true)) {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        public new string Url {
            get {
                return base.Url;
            }
            set {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true) 
                            && (this.useDefaultCredentialsSetExplicitly == false)) 
                            && (this.IsLocalFileSystemWebService(value) == false))) {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }
        
        public new bool UseDefaultCredentials {
            get {
                return base.UseDefaultCredentials;
            }
            set {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public event oAvisReceptionCompletedEventHandler oAvisReceptionCompleted;
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE")]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#AvisReception", OneWay=true, Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        public void oAvisReception([System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tMSG MSG) {
            object[] results = this.Invoke("oAvisReception", new object[] {
                        MSG});
        }
        
        public System.IAsyncResult BeginoAvisReception(tMSG MSG, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("oAvisReception", new object[] {
                        MSG}, callback, asyncState);
        }

        public void EndoAvisReception(System.IAsyncResult asyncResult) {
            this.EndInvoke(asyncResult);
        }
        
        public void oAvisReceptionAsync(tMSG MSG) {
            this.oAvisReceptionAsync(MSG, null);
        }
        
        public void oAvisReceptionAsync(tMSG MSG, object userState) {
            if ((this.oAvisReceptionOperationCompleted == null)) {
                this.oAvisReceptionOperationCompleted = new System.Threading.SendOrPostCallback(this.OnoAvisReceptionOperationCompleted);
            }
            this.InvokeAsync("oAvisReception", new object[] {
                        MSG}, this.oAvisReceptionOperationCompleted, userState);
        }
        
        private void OnoAvisReceptionOperationCompleted(object arg) {
            if ((this.oAvisReceptionCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.oAvisReceptionCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        public new void CancelAsync(object userState) {
            base.CancelAsync(userState);
        }
        
        private bool IsLocalFileSystemWebService(string url) {
            if (((url == null) 
                        || (url == string.Empty))) {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024) 
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0))) {
                return true;
            }
            return false;
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="bExtraitCompteBind", Namespace="webservices.notaire.edi.icdc.fr")]
    public partial class bExtraitCompteBind : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private tENTETE eNTETEField;
        
        private System.Threading.SendOrPostCallback oExtraitCompteOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        public bExtraitCompteBind() {
            if ((this.IsLocalFileSystemWebService(this.Url) == true)) {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public tENTETE ENTETE {
            get {
                return this.eNTETEField;
            }
            set {
                this.eNTETEField = value;
            }
        }
        
        public new string Url {
            get {
                return base.Url;
            }
            set {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true) 
                            && (this.useDefaultCredentialsSetExplicitly == false)) 
                            && (this.IsLocalFileSystemWebService(value) == false))) {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }
        
        public new bool UseDefaultCredentials {
            get {
                return base.UseDefaultCredentials;
            }
            set {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public event oExtraitCompteCompletedEventHandler oExtraitCompteCompleted;
        
        [System.Web.Services.Protocols.SoapHeaderAttribute("ENTETE", Direction=System.Web.Services.Protocols.SoapHeaderDirection.InOut)]
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn:#ExtraitCompte", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("EXTRAIT", Namespace="elements.schema.notaire.edi.icdc.fr")]
        public tEXTRAIT oExtraitCompte([System.Xml.Serialization.XmlElementAttribute(Namespace="elements.schema.notaire.edi.icdc.fr")] tDEM DEM) {
            object[] results = this.Invoke("oExtraitCompte", new object[] {
                        DEM});
            return ((tEXTRAIT)(results[0]));
        }
        
        public System.IAsyncResult BeginoExtraitCompte(tDEM DEM, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("oExtraitCompte", new object[] {
                        DEM}, callback, asyncState);
        }
        
        public tEXTRAIT EndoExtraitCompte(System.IAsyncResult asyncResult) {
            object[] results = this.EndInvoke(asyncResult);
            return ((tEXTRAIT)(results[0]));
        }
        
        public void oExtraitCompteAsync(tDEM DEM) {
            this.oExtraitCompteAsync(DEM, null);
        }
        
        public void oExtraitCompteAsync(tDEM DEM, object userState) {
            if ((this.oExtraitCompteOperationCompleted == null)) {
                this.oExtraitCompteOperationCompleted = new System.Threading.SendOrPostCallback(this.OnoExtraitCompteOperationCompleted);
            }
            this.InvokeAsync("oExtraitCompte", new object[] {
                        DEM}, this.oExtraitCompteOperationCompleted, userState);
        }
        
        private void OnoExtraitCompteOperationCompleted(object arg) {
            if ((this.oExtraitCompteCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.oExtraitCompteCompleted(this, new oExtraitCompteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        public new void CancelAsync(object userState) {
            base.CancelAsync(userState);
        }
        
        private bool IsLocalFileSystemWebService(string url) {
            if (((url == null) 
                        || (url == string.Empty))) {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024) 
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0))) {
                return true;
            }
            return false;
        }
    }
}

#pragma warning restore 1591
