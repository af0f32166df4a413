namespace TALDERA.ZENBEVIO {
    using System.Xml.Serialization;


    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("autres-disponibilites", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class autresdisponibilites {
        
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

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("comptes-regularisation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class comptesregularisation {
        
        private chargesconstateesdavance chargesconstateesdavanceField;
        
        [System.Xml.Serialization.XmlElementAttribute("charges-constatees-d-avance")]
        public chargesconstateesdavance chargesconstateesdavance {
            get {
                return this.chargesconstateesdavanceField;
            }
            set {
                this.chargesconstateesdavanceField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("charges-constatees-d-avance", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class chargesconstateesdavance {
        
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

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    public class actifcirculantetcomptesregularisationTotal {
        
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

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("charges-a-repartir-sur-plusieurs-exercices", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class chargesarepartirsurplusieursexercices {
        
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

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("total-general", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class totalgeneral {
        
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

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-5", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class volet5 {
        
        private passif passifField;
        
        private string[] textField;
        
        public passif passif {
            get {
                return this.passifField;
            }
            set {
                this.passifField = value;
            }
        }
        
        [System.Xml.Serialization.XmlTextAttribute()]
        public string[] Text {
            get {
                return this.textField;
            }
            set {
                this.textField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class passif {
        
        private capitauxpropres capitauxpropresField;
        
        private decimal provisionspourrisquesetchargesField;
        
        private dettesetcomptesderegularisation dettesetcomptesderegularisationField;
        
        private decimal totalgeneralField;
        
        private string[] textField;
        
        [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
        public capitauxpropres capitauxpropres {
            get {
                return this.capitauxpropresField;
            }
            set {
                this.capitauxpropresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("provisions-pour-risques-et-charges")]
        public decimal provisionspourrisquesetcharges {
            get {
                return this.provisionspourrisquesetchargesField;
            }
            set {
                this.provisionspourrisquesetchargesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-et-comptes-de-regularisation")]
        public dettesetcomptesderegularisation dettesetcomptesderegularisation {
            get {
                return this.dettesetcomptesderegularisationField;
            }
            set {
                this.dettesetcomptesderegularisationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-general")]
        public decimal totalgeneral {
            get {
                return this.totalgeneralField;
            }
            set {
                this.totalgeneralField = value;
            }
        }
        
        [System.Xml.Serialization.XmlTextAttribute()]
        public string[] Text {
            get {
                return this.textField;
            }
            set {
                this.textField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("capitaux-propres", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class capitauxpropres {
        
        private decimal capitalField;
        
        private decimal primesdemissionfusiondapportField;
        
        private decimal ecartreevaluationField;
        
        private reserves reservesField;
        
        private decimal reportanouveauField;
        
        private decimal resultatlexerciceField;
        
        private decimal comptesduoudesnotairesassociesField;
        
        private decimal soustotalField;
        
        private decimal subventiondinvestissementField;
        
        private decimal provisionsreglementeesField;
        
        private decimal totalField;
        
        private string[] textField;
        
        public decimal capital {
            get {
                return this.capitalField;
            }
            set {
                this.capitalField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("primes-d-emission-fusion-d-apport")]
        public decimal primesdemissionfusiondapport {
            get {
                return this.primesdemissionfusiondapportField;
            }
            set {
                this.primesdemissionfusiondapportField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ecart-reevaluation")]
        public decimal ecartreevaluation {
            get {
                return this.ecartreevaluationField;
            }
            set {
                this.ecartreevaluationField = value;
            }
        }
        
        public reserves reserves {
            get {
                return this.reservesField;
            }
            set {
                this.reservesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("report-a-nouveau")]
        public decimal reportanouveau {
            get {
                return this.reportanouveauField;
            }
            set {
                this.reportanouveauField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-l-exercice")]
        public decimal resultatlexercice {
            get {
                return this.resultatlexerciceField;
            }
            set {
                this.resultatlexerciceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-du-ou-des-notaires-associes")]
        public decimal comptesduoudesnotairesassocies {
            get {
                return this.comptesduoudesnotairesassociesField;
            }
            set {
                this.comptesduoudesnotairesassociesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("sous-total")]
        public decimal soustotal {
            get {
                return this.soustotalField;
            }
            set {
                this.soustotalField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("subvention-d-investissement")]
        public decimal subventiondinvestissement {
            get {
                return this.subventiondinvestissementField;
            }
            set {
                this.subventiondinvestissementField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("provisions-reglementees")]
        public decimal provisionsreglementees {
            get {
                return this.provisionsreglementeesField;
            }
            set {
                this.provisionsreglementeesField = value;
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
        
        [System.Xml.Serialization.XmlTextAttribute()]
        public string[] Text {
            get {
                return this.textField;
            }
            set {
                this.textField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class reserves {
        
        private decimal reserveslegalesField;
        
        private decimal reservesstatutairesoucontractuellesField;
        
        private decimal autresreservesField;
        
        [System.Xml.Serialization.XmlElementAttribute("reserves-legales")]
        public decimal reserveslegales {
            get {
                return this.reserveslegalesField;
            }
            set {
                this.reserveslegalesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("reserves-statutaires-ou-contractuelles")]
        public decimal reservesstatutairesoucontractuelles {
            get {
                return this.reservesstatutairesoucontractuellesField;
            }
            set {
                this.reservesstatutairesoucontractuellesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-reserves")]
        public decimal autresreserves {
            get {
                return this.autresreservesField;
            }
            set {
                this.autresreservesField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("dettes-et-comptes-de-regularisation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class dettesetcomptesderegularisation {
        
        private dettes dettesField;
        
        private comptesderegularisation comptesderegularisationField;
        
        private decimal totalField;
        
        private string[] textField;
        
        public dettes dettes {
            get {
                return this.dettesField;
            }
            set {
                this.dettesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-de-regularisation")]
        public comptesderegularisation comptesderegularisation {
            get {
                return this.comptesderegularisationField;
            }
            set {
                this.comptesderegularisationField = value;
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
        
        [System.Xml.Serialization.XmlTextAttribute()]
        public string[] Text {
            get {
                return this.textField;
            }
            set {
                this.textField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class dettes {
        
        private decimal empruntsetdettesaupresdesetablissementscreditField;
        
        private decimal empruntsaupresdesassociesField;
        
        private decimal empruntsetdettesfinancieresdiversField;
        
        private decimal dettesfournisseursetcomptesrattachesField;
        
        private decimal dettesfiscalesetsocialesField;
        
        private decimal dettessurimmobilisationsetcomptesrattachesField;
        
        private decimal dettesnotairesenconcoursetenparticipationField;
        
        private decimal autresdettesField;
        
        [System.Xml.Serialization.XmlElementAttribute("emprunts-et-dettes-aupres-des-etablissements-credit")]
        public decimal empruntsetdettesaupresdesetablissementscredit {
            get {
                return this.empruntsetdettesaupresdesetablissementscreditField;
            }
            set {
                this.empruntsetdettesaupresdesetablissementscreditField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emprunts-aupres-des-associes")]
        public decimal empruntsaupresdesassocies {
            get {
                return this.empruntsaupresdesassociesField;
            }
            set {
                this.empruntsaupresdesassociesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emprunts-et-dettes-financieres-divers")]
        public decimal empruntsetdettesfinancieresdivers {
            get {
                return this.empruntsetdettesfinancieresdiversField;
            }
            set {
                this.empruntsetdettesfinancieresdiversField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-fournisseurs-et-comptes-rattaches")]
        public decimal dettesfournisseursetcomptesrattaches {
            get {
                return this.dettesfournisseursetcomptesrattachesField;
            }
            set {
                this.dettesfournisseursetcomptesrattachesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-fiscales-et-sociales")]
        public decimal dettesfiscalesetsociales {
            get {
                return this.dettesfiscalesetsocialesField;
            }
            set {
                this.dettesfiscalesetsocialesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-sur-immobilisations-et-comptes-rattaches")]
        public decimal dettessurimmobilisationsetcomptesrattaches {
            get {
                return this.dettessurimmobilisationsetcomptesrattachesField;
            }
            set {
                this.dettessurimmobilisationsetcomptesrattachesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-notaires-en-concours-et-en-participation")]
        public decimal dettesnotairesenconcoursetenparticipation {
            get {
                return this.dettesnotairesenconcoursetenparticipationField;
            }
            set {
                this.dettesnotairesenconcoursetenparticipationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-dettes")]
        public decimal autresdettes {
            get {
                return this.autresdettesField;
            }
            set {
                this.autresdettesField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("comptes-de-regularisation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class comptesderegularisation {
        
        private decimal produitsconstatesdavanceField;
        
        [System.Xml.Serialization.XmlElementAttribute("produits-constates-d-avance")]
        public decimal produitsconstatesdavance {
            get {
                return this.produitsconstatesdavanceField;
            }
            set {
                this.produitsconstatesdavanceField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("resultat-professionnel", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class resultatprofessionnel {
        
        private volet6 volet6Field;
        
        private volet7 volet7Field;
        
        private volet8 volet8Field;
        
        [System.Xml.Serialization.XmlElementAttribute("volet-6")]
        public volet6 volet6 {
            get {
                return this.volet6Field;
            }
            set {
                this.volet6Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("volet-7")]
        public volet7 volet7 {
            get {
                return this.volet7Field;
            }
            set {
                this.volet7Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("volet-8")]
        public volet8 volet8 {
            get {
                return this.volet8Field;
            }
            set {
                this.volet8Field = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-6", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class volet6 {
        
        private produitexploitation produitexploitationField;
        
        [System.Xml.Serialization.XmlElementAttribute("produit-exploitation")]
        public produitexploitation produitexploitation {
            get {
                return this.produitexploitationField;
            }
            set {
                this.produitexploitationField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("produit-exploitation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class produitexploitation {
        
        private emolumentsethonorairesnetsderemise emolumentsethonorairesnetsderemiseField;
        
        private decimal variationsdesstocksencoursField;
        
        private decimal subventionsexploitationField;
        
        private decimal autresproduitsgestioncouranteField;
        
        private decimal reprisessuramortissementsetprovisionsField;
        
        private decimal transfertchargesField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-et-honoraires-nets-de-remise")]
        public emolumentsethonorairesnetsderemise emolumentsethonorairesnetsderemise {
            get {
                return this.emolumentsethonorairesnetsderemiseField;
            }
            set {
                this.emolumentsethonorairesnetsderemiseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("variations-des-stocks-en-cours")]
        public decimal variationsdesstocksencours {
            get {
                return this.variationsdesstocksencoursField;
            }
            set {
                this.variationsdesstocksencoursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("subventions-exploitation")]
        public decimal subventionsexploitation {
            get {
                return this.subventionsexploitationField;
            }
            set {
                this.subventionsexploitationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-produits-gestion-courante")]
        public decimal autresproduitsgestioncourante {
            get {
                return this.autresproduitsgestioncouranteField;
            }
            set {
                this.autresproduitsgestioncouranteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("reprises-sur-amortissements-et-provisions")]
        public decimal reprisessuramortissementsetprovisions {
            get {
                return this.reprisessuramortissementsetprovisionsField;
            }
            set {
                this.reprisessuramortissementsetprovisionsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("transfert-charges")]
        public decimal transfertcharges {
            get {
                return this.transfertchargesField;
            }
            set {
                this.transfertchargesField = value;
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
