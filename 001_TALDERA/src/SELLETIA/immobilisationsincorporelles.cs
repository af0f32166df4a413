namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("immobilisations-incorporelles", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class immobilisationsincorporelles {
        
        private decimal ammortisField;
        
        private decimal brutField;
        
        private decimal netField;
        
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal ammortis {
            get {
                return this.ammortisField;
            }
            set {
                this.ammortisField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal brut {
            get {
                return this.brutField;
            }
            set {
                this.brutField = value;
            }
        }
        
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal net {
            get {
                return this.netField;
            }
            set {
                this.netField = value;
            }
        }
    }
}
