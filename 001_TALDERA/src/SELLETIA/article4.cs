namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("article-4", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class article4 {
        
        private decimal droitsrecettesgeranceField;
        
        private decimal expertisesField;
        
        private decimal conseilpatrimonialconsultationanalyseField;
        
        private decimal conseilauxassociationsetcollectivitesField;
        
        private decimal autresconseilsjuridiquesField;
        
        private decimal soustotalart4Field;
        
        [System.Xml.Serialization.XmlElementAttribute("droits-recettes-gerance")]
        public decimal droitsrecettesgerance {
            get {
                return this.droitsrecettesgeranceField;
            }
            set {
                this.droitsrecettesgeranceField = value;
            }
        }
        
        public decimal expertises {
            get {
                return this.expertisesField;
            }
            set {
                this.expertisesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("conseil-patrimonial-consultation-analyse")]
        public decimal conseilpatrimonialconsultationanalyse {
            get {
                return this.conseilpatrimonialconsultationanalyseField;
            }
            set {
                this.conseilpatrimonialconsultationanalyseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("conseil-aux-associations-et-collectivites")]
        public decimal conseilauxassociationsetcollectivites {
            get {
                return this.conseilauxassociationsetcollectivitesField;
            }
            set {
                this.conseilauxassociationsetcollectivitesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-conseils-juridiques")]
        public decimal autresconseilsjuridiques {
            get {
                return this.autresconseilsjuridiquesField;
            }
            set {
                this.autresconseilsjuridiquesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("sous-total-art-4")]
        public decimal soustotalart4 {
            get {
                return this.soustotalart4Field;
            }
            set {
                this.soustotalart4Field = value;
            }
        }
    }
}
