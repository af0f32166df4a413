namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class bilan {
        
        private volet4 volet4Field;
        
        private volet5 volet5Field;
        
        [System.Xml.Serialization.XmlElementAttribute("volet-4")]
        public volet4 volet4 {
            get {
                return this.volet4Field;
            }
            set {
                this.volet4Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("volet-5")]
        public volet5 volet5 {
            get {
                return this.volet5Field;
            }
            set {
                this.volet5Field = value;
            }
        }
    }
}
