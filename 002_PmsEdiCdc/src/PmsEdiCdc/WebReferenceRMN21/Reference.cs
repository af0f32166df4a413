#pragma warning disable 1591

namespace PmsEdiCdc.WebReferenceRMN21 {
    using System.Xml.Serialization;

    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://www.adsn.fr/rmn-iban/v1.0")]
    public class OfficeType {
        private string crpcenField;
        private string officeNameField;
        private AddressGeoType addressField;
        private AccountType[] accountField;

        public string crpcen {
            get {
                return this.crpcenField;
            }
            set {
                this.crpcenField = value;
            }
        }

        public string officeName {
            get {
                return this.officeNameField;
            }
            set {
                this.officeNameField = value;
            }
        }

        public AddressGeoType address {
            get {
                return this.addressField;
            }
            set {
                this.addressField = value;
            }
        }

        [System.Xml.Serialization.XmlElementAttribute("account")]
        public AccountType[] account {
            get {
                return this.accountField;
            }
            set {
                this.accountField = value;
            }
        }
    }
    
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://www.adsn.fr/rmn-iban/v1.0")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3074")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public class getIbanResponse {
        private OfficeType[] officesField;

        [System.Xml.Serialization.XmlArrayItemAttribute("office", IsNullable=false)]
        public OfficeType[] offices {
            get {
                return this.officesField;
            }
            set {
                this.officesField = value;
            }
        }
    }
}

#pragma warning restore 1591
