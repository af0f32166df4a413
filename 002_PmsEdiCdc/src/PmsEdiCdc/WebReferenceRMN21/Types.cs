// RMN IBAN directory web service (rmn-iban v1.0): the types the proxy beside it uses and lacks, in the form of the generated proxies; after 003_ServiceReal/src/WSIban.

namespace PmsEdiCdc.WebReferenceRMN21 {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/notariat/v1.0")]
    public enum AccountEnumType {
        
        office,
        
        client,
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/notariat/v1.0")]
    public partial class AddressGeoType : AddressType {
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    public delegate void getIbanCompletedEventHandler(object sender, getIbanCompletedEventArgs e);
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public partial class getIbanCompletedEventArgs : System.ComponentModel.AsyncCompletedEventArgs {
        
        private object[] results;
        
        internal getIbanCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        public getIbanResponse Result {
            get {
                this.RaiseExceptionIfNecessary();
                return ((getIbanResponse)(this.results[0]));
            }
        }
    }
}
