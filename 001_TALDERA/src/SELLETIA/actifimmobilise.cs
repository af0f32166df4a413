namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("actif-immobilise", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class actifimmobilise {
        
        private capitalsouscritnonappele capitalsouscritnonappeleField;
        
        private immobilisationsincorporelles immobilisationsincorporellesField;
        
        private immobilisationscorporelles immobilisationscorporellesField;
        
        private immobilisationfinancieres immobilisationfinancieresField;
        
        private actifimmobiliseTotal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("capital-souscrit-non-appele")]
        public capitalsouscritnonappele capitalsouscritnonappele {
            get {
                return this.capitalsouscritnonappeleField;
            }
            set {
                this.capitalsouscritnonappeleField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-incorporelles")]
        public immobilisationsincorporelles immobilisationsincorporelles {
            get {
                return this.immobilisationsincorporellesField;
            }
            set {
                this.immobilisationsincorporellesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-corporelles")]
        public immobilisationscorporelles immobilisationscorporelles {
            get {
                return this.immobilisationscorporellesField;
            }
            set {
                this.immobilisationscorporellesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immobilisation-financieres")]
        public immobilisationfinancieres immobilisationfinancieres {
            get {
                return this.immobilisationfinancieresField;
            }
            set {
                this.immobilisationfinancieresField = value;
            }
        }
        
        public actifimmobiliseTotal total {
            get {
                return this.totalField;
            }
            set {
                this.totalField = value;
            }
        }
    }
}
