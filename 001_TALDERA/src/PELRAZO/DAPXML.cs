namespace PELRAZO {
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("article-4", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class article4 {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-i", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class cadrei {
        
        private decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;
        
        private decimal droitmutationentrevifsField;
        
        private decimal droitssuccessionField;
        
        private decimal plusvaluesField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("taxe-publicite-fonciere-tva-sur-mutation-prelevement-liberatoire-enregistrement")]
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class bilan {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-4", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class volet4 {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class actif_type {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("actif-immobilise", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class actifimmobilise {
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("capital-souscrit-non-appele", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class capitalsouscritnonappele {
        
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
