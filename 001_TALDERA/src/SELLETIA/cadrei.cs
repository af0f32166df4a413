namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-i", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class cadrei {
        
        private decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;
        
        private decimal droitmutationentrevifsField;
        
        private decimal droitssuccessionField;
        
        private decimal plusvaluesField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("taxe-publicite-fonciere-tva-sur-mutation-prelevement-liberatoire-enregis" +
            "trement")]
        public decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement {
            get {
                return this.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;
            }
            set {
                this.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("droit-mutation-entre-vifs")]
        public decimal droitmutationentrevifs {
            get {
                return this.droitmutationentrevifsField;
            }
            set {
                this.droitmutationentrevifsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("droits-succession")]
        public decimal droitssuccession {
            get {
                return this.droitssuccessionField;
            }
            set {
                this.droitssuccessionField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("plus-values")]
        public decimal plusvalues {
            get {
                return this.plusvaluesField;
            }
            set {
                this.plusvaluesField = value;
            }
        }
        
        public decimal total {
            get {
                return this.totalField;
            }
            set {
                this.totalField = value;
            }
        }
    }
}
