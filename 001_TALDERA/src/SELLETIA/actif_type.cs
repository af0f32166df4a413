namespace SELLETIA {
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public class actif_type {
        
        private actifimmobilise actifimmobiliseField;
        
        private actifcirculantetcomptesregularisation actifcirculantetcomptesregularisationField;
        
        private chargesarepartirsurplusieursexercices chargesarepartirsurplusieursexercicesField;
        
        private totalgeneral totalgeneralField;
        
        private decimal immobilisationsincorporellescorrespondantaudroitdepresentationField;
        
        private bool immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified;
        
        private decimal immobilisationsfinancieresamoinsdunanField;
        
        private bool immobilisationsfinancieresamoinsdunanFieldSpecified;
        
        private decimal chargesconstateesdavanceaplusdunanField;
        
        private bool chargesconstateesdavanceaplusdunanFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("actif-immobilise")]
        public actifimmobilise actifimmobilise {
            get {
                return this.actifimmobiliseField;
            }
            set {
                this.actifimmobiliseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("actif-circulant-et-comptes-regularisation")]
        public actifcirculantetcomptesregularisation actifcirculantetcomptesregularisation {
            get {
                return this.actifcirculantetcomptesregularisationField;
            }
            set {
                this.actifcirculantetcomptesregularisationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("charges-a-repartir-sur-plusieurs-exercices")]
        public chargesarepartirsurplusieursexercices chargesarepartirsurplusieursexercices {
            get {
                return this.chargesarepartirsurplusieursexercicesField;
            }
            set {
                this.chargesarepartirsurplusieursexercicesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-general")]
        public totalgeneral totalgeneral {
            get {
                return this.totalgeneralField;
            }
            set {
                this.totalgeneralField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-incorporelles-correspondant-au-droit-de-presentation")]
        public decimal immobilisationsincorporellescorrespondantaudroitdepresentation {
            get {
                return this.immobilisationsincorporellescorrespondantaudroitdepresentationField;
            }
            set {
                this.immobilisationsincorporellescorrespondantaudroitdepresentationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool immobilisationsincorporellescorrespondantaudroitdepresentationSpecified {
            get {
                return this.immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified;
            }
            set {
                this.immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-financieres-a-moins-d-un-an")]
        public decimal immobilisationsfinancieresamoinsdunan {
            get {
                return this.immobilisationsfinancieresamoinsdunanField;
            }
            set {
                this.immobilisationsfinancieresamoinsdunanField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool immobilisationsfinancieresamoinsdunanSpecified {
            get {
                return this.immobilisationsfinancieresamoinsdunanFieldSpecified;
            }
            set {
                this.immobilisationsfinancieresamoinsdunanFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("charges-constatees-d-avance-a-plus-d-un-an")]
        public decimal chargesconstateesdavanceaplusdunan {
            get {
                return this.chargesconstateesdavanceaplusdunanField;
            }
            set {
                this.chargesconstateesdavanceaplusdunanField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool chargesconstateesdavanceaplusdunanSpecified {
            get {
                return this.chargesconstateesdavanceaplusdunanFieldSpecified;
            }
            set {
                this.chargesconstateesdavanceaplusdunanFieldSpecified = value;
            }
        }
    }
}
