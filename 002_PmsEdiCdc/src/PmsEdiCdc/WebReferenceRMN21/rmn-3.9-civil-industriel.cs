namespace PmsEdiCdc.WebReferenceRMN21 {
    using System.Xml.Serialization;
    using System;
    using System.Web.Services.Protocols;
    using System.ComponentModel;
    using System.Diagnostics;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="IbanRmnBinding", Namespace="http://www.services-adsn.fr/rmn-iban/v1.0")]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(AddressType))]
    public partial class IbanRmnService : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private System.Threading.SendOrPostCallback getIbanOperationCompleted;
        
        private bool useDefaultCredentialsSetExplicitly;
        
        /// <remarks/>
        public IbanRmnService() {
            this.Url = global::PmsEdiCdc.Properties.Settings.Default.PmsEdiCdc_WebReference1_IbanRmnService;
            if ((this.IsLocalFileSystemWebService(this.Url) == true)) {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else {
                this.useDefaultCredentialsSetExplicitly = true;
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
        
        /// <remarks/>
        public event getIbanCompletedEventHandler getIbanCompleted;
        
        /// <remarks/>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("urn://#getIban", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Bare)]
        [return: System.Xml.Serialization.XmlElementAttribute("getIbanResponse", Namespace="http://www.adsn.fr/rmn-iban/v1.0")]
        public getIbanResponse getIban([System.Xml.Serialization.XmlElementAttribute(Namespace="http://www.adsn.fr/rmn-iban/v1.0")] IbanCriteriaType getIbanRequest) {
            object[] results = this.Invoke("getIban", new object[] {
                        getIbanRequest});
            return ((getIbanResponse)(results[0]));
        }
        
        /// <remarks/>
        public System.IAsyncResult BegingetIban(IbanCriteriaType getIbanRequest, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("getIban", new object[] {
                        getIbanRequest}, callback, asyncState);
        }
        
        /// <remarks/>
        public getIbanResponse EndgetIban(System.IAsyncResult asyncResult) {
            object[] results = this.EndInvoke(asyncResult);
            return ((getIbanResponse)(results[0]));
        }
        
        /// <remarks/>
        public void getIbanAsync(IbanCriteriaType getIbanRequest) {
            this.getIbanAsync(getIbanRequest, null);
        }
        
        /// <remarks/>
        public void getIbanAsync(IbanCriteriaType getIbanRequest, object userState) {
            if ((this.getIbanOperationCompleted == null)) {
                this.getIbanOperationCompleted = new System.Threading.SendOrPostCallback(this.OngetIbanOperationCompleted);
            }
            this.InvokeAsync("getIban", new object[] {
                        getIbanRequest}, this.getIbanOperationCompleted, userState);
        }
        
        private void OngetIbanOperationCompleted(object arg) {
            if ((this.getIbanCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.getIbanCompleted(this, new getIbanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/rmn-iban/v1.0")]
    public partial class IbanCriteriaType {
        
        private string manufacturerField;
        
        private string crpcenField;
        
        private string officeNameField;
        
        private System.Nullable<AccountEnumType> accountTypeField;
        
        private bool accountTypeFieldSpecified;
        
        private string postalCodeField;
        
        private string cityField;
        
        private string addressField;
        
        /// <remarks/>
        public string manufacturer {
            get {
                return this.manufacturerField;
            }
            set {
                this.manufacturerField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string crpcen {
            get {
                return this.crpcenField;
            }
            set {
                this.crpcenField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string officeName {
            get {
                return this.officeNameField;
            }
            set {
                this.officeNameField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public System.Nullable<AccountEnumType> accountType {
            get {
                return this.accountTypeField;
            }
            set {
                this.accountTypeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool accountTypeSpecified {
            get {
                return this.accountTypeFieldSpecified;
            }
            set {
                this.accountTypeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string postalCode {
            get {
                return this.postalCodeField;
            }
            set {
                this.postalCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string city {
            get {
                return this.cityField;
            }
            set {
                this.cityField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string address {
            get {
                return this.addressField;
            }
            set {
                this.addressField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/rmn-iban/v1.0")]
    public partial class AccountType {
        
        private AccountEnumType accountTypeField;
        
        private string accountLabelField;
        
        private string accountBankCodeField;
        
        private string accountCounterCodeField;
        
        private string accountNumberField;
        
        private string accountRibKeyField;
        
        private string accountCurrencyField;
        
        private string accountIbanDecompositionField;
        
        private string accountIbanBicField;
        
        /// <remarks/>
        public AccountEnumType accountType {
            get {
                return this.accountTypeField;
            }
            set {
                this.accountTypeField = value;
            }
        }
        
        /// <remarks/>
        public string accountLabel {
            get {
                return this.accountLabelField;
            }
            set {
                this.accountLabelField = value;
            }
        }
        
        /// <remarks/>
        public string accountBankCode {
            get {
                return this.accountBankCodeField;
            }
            set {
                this.accountBankCodeField = value;
            }
        }
        
        /// <remarks/>
        public string accountCounterCode {
            get {
                return this.accountCounterCodeField;
            }
            set {
                this.accountCounterCodeField = value;
            }
        }
        
        /// <remarks/>
        public string accountNumber {
            get {
                return this.accountNumberField;
            }
            set {
                this.accountNumberField = value;
            }
        }
        
        /// <remarks/>
        public string accountRibKey {
            get {
                return this.accountRibKeyField;
            }
            set {
                this.accountRibKeyField = value;
            }
        }
        
        /// <remarks/>
        public string accountCurrency {
            get {
                return this.accountCurrencyField;
            }
            set {
                this.accountCurrencyField = value;
            }
        }
        
        /// <remarks/>
        public string accountIbanDecomposition {
            get {
                return this.accountIbanDecompositionField;
            }
            set {
                this.accountIbanDecompositionField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string accountIbanBic {
            get {
                return this.accountIbanBicField;
            }
            set {
                this.accountIbanBicField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/notariat/v1.0")]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(AddressPostalType))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(AddressGeoType))]
    public partial class AddressType {
        
        private string corporateNameField;
        
        private string line3Field;
        
        private string line4Field;
        
        private string line5Field;
        
        private string postalCodeField;
        
        private string localityField;
        
        private string countryField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string corporateName {
            get {
                return this.corporateNameField;
            }
            set {
                this.corporateNameField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string line3 {
            get {
                return this.line3Field;
            }
            set {
                this.line3Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string line4 {
            get {
                return this.line4Field;
            }
            set {
                this.line4Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string line5 {
            get {
                return this.line5Field;
            }
            set {
                this.line5Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string postalCode {
            get {
                return this.postalCodeField;
            }
            set {
                this.postalCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string locality {
            get {
                return this.localityField;
            }
            set {
                this.localityField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)]
        public string country {
            get {
                return this.countryField;
            }
            set {
                this.countryField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/notariat/v1.0")]
    public partial class AddressPostalType : AddressType {
    }
}
