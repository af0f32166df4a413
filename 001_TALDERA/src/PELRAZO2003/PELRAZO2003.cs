namespace PELRAZO2003 {
    using System.Xml.Serialization;

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("charges-constatees-d-avance", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class chargesconstateesdavance {
        
        private decimal ammortisField;
        
        private decimal brutField;
        
        private decimal netField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal ammortis {
            get {
                return this.ammortisField;
            }
            set {
                this.ammortisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal brut {
            get {
                return this.brutField;
            }
            set {
                this.brutField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    public partial class actifcirculantetcomptesregularisationTotal {
        
        private decimal ammortisField;
        
        private decimal brutField;
        
        private decimal netField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal ammortis {
            get {
                return this.ammortisField;
            }
            set {
                this.ammortisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal brut {
            get {
                return this.brutField;
            }
            set {
                this.brutField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("charges-a-repartir-sur-plusieurs-exercices", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class chargesarepartirsurplusieursexercices {
        
        private decimal ammortisField;
        
        private decimal brutField;
        
        private decimal netField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal ammortis {
            get {
                return this.ammortisField;
            }
            set {
                this.ammortisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal brut {
            get {
                return this.brutField;
            }
            set {
                this.brutField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("total-general", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class totalgeneral {
        
        private decimal ammortisField;
        
        private decimal brutField;
        
        private decimal netField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal ammortis {
            get {
                return this.ammortisField;
            }
            set {
                this.ammortisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlAttributeAttribute()]
        public decimal brut {
            get {
                return this.brutField;
            }
            set {
                this.brutField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-5", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class volet5 {
        
        private passif passifField;
        
        private string[] textField;
        
        /// <remarks/>
        public passif passif {
            get {
                return this.passifField;
            }
            set {
                this.passifField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class passif {
        
        private capitauxpropres capitauxpropresField;
        
        private decimal provisionspourrisquesetchargesField;
        
        private dettesetcomptesderegularisation dettesetcomptesderegularisationField;
        
        private decimal totalgeneralField;
        
        private string[] textField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
        public capitauxpropres capitauxpropres {
            get {
                return this.capitauxpropresField;
            }
            set {
                this.capitauxpropresField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("provisions-pour-risques-et-charges")]
        public decimal provisionspourrisquesetcharges {
            get {
                return this.provisionspourrisquesetchargesField;
            }
            set {
                this.provisionspourrisquesetchargesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dettes-et-comptes-de-regularisation")]
        public dettesetcomptesderegularisation dettesetcomptesderegularisation {
            get {
                return this.dettesetcomptesderegularisationField;
            }
            set {
                this.dettesetcomptesderegularisationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-general")]
        public decimal totalgeneral {
            get {
                return this.totalgeneralField;
            }
            set {
                this.totalgeneralField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("capitaux-propres", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class capitauxpropres {
        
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
        
        /// <remarks/>
        public decimal capital {
            get {
                return this.capitalField;
            }
            set {
                this.capitalField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("primes-d-emission-fusion-d-apport")]
        public decimal primesdemissionfusiondapport {
            get {
                return this.primesdemissionfusiondapportField;
            }
            set {
                this.primesdemissionfusiondapportField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ecart-reevaluation")]
        public decimal ecartreevaluation {
            get {
                return this.ecartreevaluationField;
            }
            set {
                this.ecartreevaluationField = value;
            }
        }
        
        /// <remarks/>
        public reserves reserves {
            get {
                return this.reservesField;
            }
            set {
                this.reservesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("report-a-nouveau")]
        public decimal reportanouveau {
            get {
                return this.reportanouveauField;
            }
            set {
                this.reportanouveauField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-l-exercice")]
        public decimal resultatlexercice {
            get {
                return this.resultatlexerciceField;
            }
            set {
                this.resultatlexerciceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("comptes-du-ou-des-notaires-associes")]
        public decimal comptesduoudesnotairesassocies {
            get {
                return this.comptesduoudesnotairesassociesField;
            }
            set {
                this.comptesduoudesnotairesassociesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("sous-total")]
        public decimal soustotal {
            get {
                return this.soustotalField;
            }
            set {
                this.soustotalField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("subvention-d-investissement")]
        public decimal subventiondinvestissement {
            get {
                return this.subventiondinvestissementField;
            }
            set {
                this.subventiondinvestissementField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("provisions-reglementees")]
        public decimal provisionsreglementees {
            get {
                return this.provisionsreglementeesField;
            }
            set {
                this.provisionsreglementeesField = value;
            }
        }
        
        /// <remarks/>
        public decimal total {
            get {
                return this.totalField;
            }
            set {
                this.totalField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class reserves {
        
        private decimal reserveslegalesField;
        
        private decimal reservesstatutairesoucontractuellesField;
        
        private decimal autresreservesField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("reserves-legales")]
        public decimal reserveslegales {
            get {
                return this.reserveslegalesField;
            }
            set {
                this.reserveslegalesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("reserves-statutaires-ou-contractuelles")]
        public decimal reservesstatutairesoucontractuelles {
            get {
                return this.reservesstatutairesoucontractuellesField;
            }
            set {
                this.reservesstatutairesoucontractuellesField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("dettes-et-comptes-de-regularisation", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class dettesetcomptesderegularisation {
        
        private dettes dettesField;
        
        private comptesderegularisation comptesderegularisationField;
        
        private decimal totalField;
        
        private string[] textField;
        
        /// <remarks/>
        public dettes dettes {
            get {
                return this.dettesField;
            }
            set {
                this.dettesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("comptes-de-regularisation")]
        public comptesderegularisation comptesderegularisation {
            get {
                return this.comptesderegularisationField;
            }
            set {
                this.comptesderegularisationField = value;
            }
        }
        
        /// <remarks/>
        public decimal total {
            get {
                return this.totalField;
            }
            set {
                this.totalField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class dettes {
        
        private decimal empruntsetdettesaupresdesetablissementscreditField;
        
        private decimal empruntsaupresdesassociesField;
        
        private decimal empruntsetdettesfinancieresdiversField;
        
        private decimal dettesfournisseursetcomptesrattachesField;
        
        private decimal dettesfiscalesetsocialesField;
        
        private decimal dettessurimmobilisationsetcomptesrattachesField;
        
        private decimal dettesnotairesenconcoursetenparticipationField;
        
        private decimal autresdettesField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emprunts-et-dettes-aupres-des-etablissements-credit")]
        public decimal empruntsetdettesaupresdesetablissementscredit {
            get {
                return this.empruntsetdettesaupresdesetablissementscreditField;
            }
            set {
                this.empruntsetdettesaupresdesetablissementscreditField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emprunts-aupres-des-associes")]
        public decimal empruntsaupresdesassocies {
            get {
                return this.empruntsaupresdesassociesField;
            }
            set {
                this.empruntsaupresdesassociesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emprunts-et-dettes-financieres-divers")]
        public decimal empruntsetdettesfinancieresdivers {
            get {
                return this.empruntsetdettesfinancieresdiversField;
            }
            set {
                this.empruntsetdettesfinancieresdiversField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dettes-fournisseurs-et-comptes-rattaches")]
        public decimal dettesfournisseursetcomptesrattaches {
            get {
                return this.dettesfournisseursetcomptesrattachesField;
            }
            set {
                this.dettesfournisseursetcomptesrattachesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dettes-fiscales-et-sociales")]
        public decimal dettesfiscalesetsociales {
            get {
                return this.dettesfiscalesetsocialesField;
            }
            set {
                this.dettesfiscalesetsocialesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dettes-sur-immobilisations-et-comptes-rattaches")]
        public decimal dettessurimmobilisationsetcomptesrattaches {
            get {
                return this.dettessurimmobilisationsetcomptesrattachesField;
            }
            set {
                this.dettessurimmobilisationsetcomptesrattachesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dettes-notaires-en-concours-et-en-participation")]
        public decimal dettesnotairesenconcoursetenparticipation {
            get {
                return this.dettesnotairesenconcoursetenparticipationField;
            }
            set {
                this.dettesnotairesenconcoursetenparticipationField = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("comptes-de-regularisation", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class comptesderegularisation {
        
        private decimal produitsconstatesdavanceField;
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("resultat-professionnel", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class resultatprofessionnel {
        
        private volet6 volet6Field;
        
        private volet7 volet7Field;
        
        private volet8 volet8Field;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("volet-6")]
        public volet6 volet6 {
            get {
                return this.volet6Field;
            }
            set {
                this.volet6Field = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("volet-7")]
        public volet7 volet7 {
            get {
                return this.volet7Field;
            }
            set {
                this.volet7Field = value;
            }
        }
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-6", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class volet6 {
        
        private produitexploitation produitexploitationField;
        
        /// <remarks/>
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
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("produit-exploitation", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class produitexploitation {
        
        private emolumentsethonorairesnetsderemise emolumentsethonorairesnetsderemiseField;
        
        private decimal variationsdesstocksencoursField;
        
        private decimal subventionsexploitationField;
        
        private decimal autresproduitsgestioncouranteField;
        
        private decimal reprisessuramortissementsetprovisionsField;
        
        private decimal transfertchargesField;
        
        private decimal totalField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-et-honoraires-nets-de-remise")]
        public emolumentsethonorairesnetsderemise emolumentsethonorairesnetsderemise {
            get {
                return this.emolumentsethonorairesnetsderemiseField;
            }
            set {
                this.emolumentsethonorairesnetsderemiseField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("variations-des-stocks-en-cours")]
        public decimal variationsdesstocksencours {
            get {
                return this.variationsdesstocksencoursField;
            }
            set {
                this.variationsdesstocksencoursField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("subventions-exploitation")]
        public decimal subventionsexploitation {
            get {
                return this.subventionsexploitationField;
            }
            set {
                this.subventionsexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-produits-gestion-courante")]
        public decimal autresproduitsgestioncourante {
            get {
                return this.autresproduitsgestioncouranteField;
            }
            set {
                this.autresproduitsgestioncouranteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("reprises-sur-amortissements-et-provisions")]
        public decimal reprisessuramortissementsetprovisions {
            get {
                return this.reprisessuramortissementsetprovisionsField;
            }
            set {
                this.reprisessuramortissementsetprovisionsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("transfert-charges")]
        public decimal transfertcharges {
            get {
                return this.transfertchargesField;
            }
            set {
                this.transfertchargesField = value;
            }
        }
        
        /// <remarks/>
        public decimal total {
            get {
                return this.totalField;
            }
            set {
                this.totalField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("emoluments-et-honoraires-nets-de-remise", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class emolumentsethonorairesnetsderemise {
        
        private decimal emolumentsfixesactesField;
        
        private decimal emolumentsfixesformalitesField;
        
        private decimal emolumentsproportionnelsField;
        
        private decimal honorairesField;
        
        private decimal emolumentsacquisdesconfreresField;
        
        private decimal produitsdesactivitesannexesField;
        
        private decimal emolumentsaquisauxconfreresouhonorairesretrocedesField;
        
        private decimal remisesemolumentsethonorairesauxprochesparentsetcollaborateursField;
        
        private decimal autresremisesemolumentsethonorairesauxclientsField;
        
        private decimal totalField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-fixes-actes")]
        public decimal emolumentsfixesactes {
            get {
                return this.emolumentsfixesactesField;
            }
            set {
                this.emolumentsfixesactesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-fixes-formalites")]
        public decimal emolumentsfixesformalites {
            get {
                return this.emolumentsfixesformalitesField;
            }
            set {
                this.emolumentsfixesformalitesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels")]
        public decimal emolumentsproportionnels {
            get {
                return this.emolumentsproportionnelsField;
            }
            set {
                this.emolumentsproportionnelsField = value;
            }
        }
        
        /// <remarks/>
        public decimal honoraires {
            get {
                return this.honorairesField;
            }
            set {
                this.honorairesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-acquis-des-confreres")]
        public decimal emolumentsacquisdesconfreres {
            get {
                return this.emolumentsacquisdesconfreresField;
            }
            set {
                this.emolumentsacquisdesconfreresField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("produits-des-activites-annexes")]
        public decimal produitsdesactivitesannexes {
            get {
                return this.produitsdesactivitesannexesField;
            }
            set {
                this.produitsdesactivitesannexesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-aquis-aux-confreres-ou-honoraires-retrocedes")]
        public decimal emolumentsaquisauxconfreresouhonorairesretrocedes {
            get {
                return this.emolumentsaquisauxconfreresouhonorairesretrocedesField;
            }
            set {
                this.emolumentsaquisauxconfreresouhonorairesretrocedesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("remises-emoluments-et-honoraires-aux-proches-parents-et-collaborateurs")]
        public decimal remisesemolumentsethonorairesauxprochesparentsetcollaborateurs {
            get {
                return this.remisesemolumentsethonorairesauxprochesparentsetcollaborateursField;
            }
            set {
                this.remisesemolumentsethonorairesauxprochesparentsetcollaborateursField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-remises-emoluments-et-honoraires-aux-clients")]
        public decimal autresremisesemolumentsethonorairesauxclients {
            get {
                return this.autresremisesemolumentsethonorairesauxclientsField;
            }
            set {
                this.autresremisesemolumentsethonorairesauxclientsField = value;
            }
        }
        
        /// <remarks/>
        public decimal total {
            get {
                return this.totalField;
            }
            set {
                this.totalField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-7", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class volet7 {
        
        private chargesdexploitation chargesdexploitationField;
        
        private decimal resultatdexploitationField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("charges-d-exploitation")]
        public chargesdexploitation chargesdexploitation {
            get {
                return this.chargesdexploitationField;
            }
            set {
                this.chargesdexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-d-exploitation")]
        public decimal resultatdexploitation {
            get {
                return this.resultatdexploitationField;
            }
            set {
                this.resultatdexploitationField = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("charges-d-exploitation", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
    public partial class chargesdexploitation {
        
        private achatsetservicesexterieurs achatsetservicesexterieursField;
        
        private impotsettaxes impotsettaxesField;
        
        private remunerations remunerationsField;
        
        private decimal autreschargesdexploitationField;
        
        private decimal dotationsauxamortissementsetauxprovisionsField;
        
        private decimal totalField;
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("achats-et-services-exterieurs")]
        public achatsetservicesexterieurs achatsetservicesexterieurs {
            get {
                return this.achatsetservicesexterieursField;
            }
            set {
                this.achatsetservicesexterieursField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("impots-et-taxes")]
        public impotsettaxes impotsettaxes {
            get {
                return this.impotsettaxesField;
            }
            set {
                this.impotsettaxesField = value;
            }
        }
        
        /// <remarks/>
        public remunerations remunerations {
            get {
                return this.remunerationsField;
            }
            set {
                this.remunerationsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-charges-d-exploitation")]
        public decimal autreschargesdexploitation {
            get {
                return this.autreschargesdexploitationField;
            }
            set {
                this.autreschargesdexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dotations-aux-amortissements-et-aux-provisions")]
        public decimal dotationsauxamortissementsetauxprovisions {
            get {
                return this.dotationsauxamortissementsetauxprovisionsField;
            }
            set {
                this.dotationsauxamortissementsetauxprovisionsField = value;
            }
        }
        
        /// <remarks/>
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
