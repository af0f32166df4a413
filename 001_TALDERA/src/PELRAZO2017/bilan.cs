namespace PELRAZO2017 {
    using System.Diagnostics;
    using System.Xml.Serialization;
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class bilan {
        
        private volet4 volet4Field;
        
        private volet5 volet5Field;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("volet-4")]
        public volet4 volet4 {
            get {
                return this.volet4Field;
            }
            set {
                this.volet4Field = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-4", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet4 {
        
        private actif_type actifField;
        
        /// <remarks/>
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
