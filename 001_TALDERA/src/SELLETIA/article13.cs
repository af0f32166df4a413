namespace SELLETIA {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("article-13", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class article13 {
        
        private decimal negociationsecteurliberaliseField;
        
        private decimal ventefondcommerceField;
        
        private decimal bauxsecteurliberaliseField;
        
        private decimal droitsspecifiquesdessocietesField;
        
        private decimal soustotalart13Field;
        
        [System.Xml.Serialization.XmlElementAttribute("negociation-secteur-liberalise")]
        public decimal negociationsecteurliberalise {
            get {
                return this.negociationsecteurliberaliseField;
            }
            set {
                this.negociationsecteurliberaliseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("vente-fond-commerce")]
        public decimal ventefondcommerce {
            get {
                return this.ventefondcommerceField;
            }
            set {
                this.ventefondcommerceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("baux-secteur-liberalise")]
        public decimal bauxsecteurliberalise {
            get {
                return this.bauxsecteurliberaliseField;
            }
            set {
                this.bauxsecteurliberaliseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("droits-specifiques-des-societes")]
        public decimal droitsspecifiquesdessocietes {
            get {
                return this.droitsspecifiquesdessocietesField;
            }
            set {
                this.droitsspecifiquesdessocietesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("sous-total-art-13")]
        public decimal soustotalart13 {
            get {
                return this.soustotalart13Field;
            }
            set {
                this.soustotalart13Field = value;
            }
        }
    }
}
