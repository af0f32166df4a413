namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-4", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class volet4 {
        
        private actif_type actifField;
        
        public actif_type actif {
            get {
                return this.actifField;
            }
            set {
                this.actifField = value;
            }
        }
    }
}
