namespace tdbv2 {
    using System;
    using System.Web.Services;
    using System.Diagnostics;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordSyntheserappelanneeprecedente {
        private tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulmois compteresultatcumulmoisField;
        
        private tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulexercice compteresultatcumulexerciceField;
        
        private tableaudebordSyntheserappelanneeprecedenteComptebilan comptebilanField;
        
        private decimal excedentcouvfondsdetenusField;

        private bool excedentcouvfondsdetenusFieldSpecified;

        private decimal tresorerieofficeField;

        private bool tresorerieofficeFieldSpecified;

        private decimal fondsroulementField;

        private bool fondsroulementFieldSpecified;

        private decimal tresoreriemoinsdettescourttermeField;

        private bool tresoreriemoinsdettescourttermeFieldSpecified;

        private decimal clientsdebiteursField;

        private bool clientsdebiteursFieldSpecified;

        private decimal notairesenconcoursField;

        private bool notairesenconcoursFieldSpecified;

        private decimal compteattenteField;

        private bool compteattenteFieldSpecified;

        private decimal valeurajouteeField;

        private bool valeurajouteeFieldSpecified;

        private decimal excedentbrutField;

        private bool excedentbrutFieldSpecified;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("compte-resultat-cumul-mois")]
        public tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulmois compteresultatcumulmois {
            get {
                return this.compteresultatcumulmoisField;
            }
            set {
                this.compteresultatcumulmoisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("compte-resultat-cumul-exercice")]
        public tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulexercice compteresultatcumulexercice {
            get {
                return this.compteresultatcumulexerciceField;
            }
            set {
                this.compteresultatcumulexerciceField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("compte-bilan")]
        public tableaudebordSyntheserappelanneeprecedenteComptebilan comptebilan {
            get {
                return this.comptebilanField;
            }
            set {
                this.comptebilanField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("excedent-couv-fonds-detenus")]
        public decimal excedentcouvfondsdetenus {
            get {
                return this.excedentcouvfondsdetenusField;
            }
            set {
                this.excedentcouvfondsdetenusField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool excedentcouvfondsdetenusSpecified {
            get {
                return this.excedentcouvfondsdetenusFieldSpecified;
            }
            set {
                this.excedentcouvfondsdetenusFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tresorerie-office")]
        public decimal tresorerieoffice {
            get {
                return this.tresorerieofficeField;
            }
            set {
                this.tresorerieofficeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool tresorerieofficeSpecified {
            get {
                return this.tresorerieofficeFieldSpecified;
            }
            set {
                this.tresorerieofficeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
        public decimal fondsroulement {
            get {
                return this.fondsroulementField;
            }
            set {
                this.fondsroulementField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool fondsroulementSpecified {
            get {
                return this.fondsroulementFieldSpecified;
            }
            set {
                this.fondsroulementFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("tresorerie-moins-dettes-court-terme")]
        public decimal tresoreriemoinsdettescourtterme {
            get {
                return this.tresoreriemoinsdettescourttermeField;
            }
            set {
                this.tresoreriemoinsdettescourttermeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool tresoreriemoinsdettescourttermeSpecified {
            get {
                return this.tresoreriemoinsdettescourttermeFieldSpecified;
            }
            set {
                this.tresoreriemoinsdettescourttermeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("clients-debiteurs")]
        public decimal clientsdebiteurs {
            get {
                return this.clientsdebiteursField;
            }
            set {
                this.clientsdebiteursField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool clientsdebiteursSpecified {
            get {
                return this.clientsdebiteursFieldSpecified;
            }
            set {
                this.clientsdebiteursFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("notaires-en-concours")]
        public decimal notairesenconcours {
            get {
                return this.notairesenconcoursField;
            }
            set {
                this.notairesenconcoursField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool notairesenconcoursSpecified {
            get {
                return this.notairesenconcoursFieldSpecified;
            }
            set {
                this.notairesenconcoursFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("compte-attente")]
        public decimal compteattente {
            get {
                return this.compteattenteField;
            }
            set {
                this.compteattenteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool compteattenteSpecified {
            get {
                return this.compteattenteFieldSpecified;
            }
            set {
                this.compteattenteFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("valeur-ajoutee")]
        public decimal valeurajoutee {
            get {
                return this.valeurajouteeField;
            }
            set {
                this.valeurajouteeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool valeurajouteeSpecified {
            get {
                return this.valeurajouteeFieldSpecified;
            }
            set {
                this.valeurajouteeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("excedent-brut")]
        public decimal excedentbrut {
            get {
                return this.excedentbrutField;
            }
            set {
                this.excedentbrutField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool excedentbrutSpecified {
            get {
                return this.excedentbrutFieldSpecified;
            }
            set {
                this.excedentbrutFieldSpecified = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulmois {
        private decimal produitsexploitationField;

        private bool produitsexploitationFieldSpecified;

        private decimal chargesexploitationField;

        private bool chargesexploitationFieldSpecified;

        private decimal resultatexploitationField;

        private bool resultatexploitationFieldSpecified;

        private decimal resultatfinancierField;

        private bool resultatfinancierFieldSpecified;

        private decimal resultatexceptionnelField;

        private bool resultatexceptionnelFieldSpecified;

        private decimal participationimpotsurbeneficeField;

        private bool participationimpotsurbeneficeFieldSpecified;

        private decimal beneficeperteField;

        private bool beneficeperteFieldSpecified;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("produits-exploitation")]
        public decimal produitsexploitation {
            get {
                return this.produitsexploitationField;
            }
            set {
                this.produitsexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool produitsexploitationSpecified {
            get {
                return this.produitsexploitationFieldSpecified;
            }
            set {
                this.produitsexploitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("charges-exploitation")]
        public decimal chargesexploitation {
            get {
                return this.chargesexploitationField;
            }
            set {
                this.chargesexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool chargesexploitationSpecified {
            get {
                return this.chargesexploitationFieldSpecified;
            }
            set {
                this.chargesexploitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-exploitation")]
        public decimal resultatexploitation {
            get {
                return this.resultatexploitationField;
            }
            set {
                this.resultatexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatexploitationSpecified {
            get {
                return this.resultatexploitationFieldSpecified;
            }
            set {
                this.resultatexploitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
        public decimal resultatfinancier {
            get {
                return this.resultatfinancierField;
            }
            set {
                this.resultatfinancierField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatfinancierSpecified {
            get {
                return this.resultatfinancierFieldSpecified;
            }
            set {
                this.resultatfinancierFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
        public decimal resultatexceptionnel {
            get {
                return this.resultatexceptionnelField;
            }
            set {
                this.resultatexceptionnelField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatexceptionnelSpecified {
            get {
                return this.resultatexceptionnelFieldSpecified;
            }
            set {
                this.resultatexceptionnelFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("participation-impot-sur-benefice")]
        public decimal participationimpotsurbenefice {
            get {
                return this.participationimpotsurbeneficeField;
            }
            set {
                this.participationimpotsurbeneficeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool participationimpotsurbeneficeSpecified {
            get {
                return this.participationimpotsurbeneficeFieldSpecified;
            }
            set {
                this.participationimpotsurbeneficeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("benefice-perte")]
        public decimal beneficeperte {
            get {
                return this.beneficeperteField;
            }
            set {
                this.beneficeperteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool beneficeperteSpecified {
            get {
                return this.beneficeperteFieldSpecified;
            }
            set {
                this.beneficeperteFieldSpecified = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordSyntheserappelanneeprecedenteCompteresultatcumulexercice {
        private decimal totalproduitsexploitationField;

        private bool totalproduitsexploitationFieldSpecified;

        private decimal salaireschargessocField;

        private bool salaireschargessocFieldSpecified;

        private decimal cotisationscrpcensurproduitsField;

        private bool cotisationscrpcensurproduitsFieldSpecified;

        private decimal remunerationchsocialesnotairesselField;

        private bool remunerationchsocialesnotairesselFieldSpecified;

        private decimal cotisationssocialesnotairesindscpField;

        private bool cotisationssocialesnotairesindscpFieldSpecified;

        private decimal autreschargesexploitField;

        private bool autreschargesexploitFieldSpecified;

        private decimal totalchargesexploitationField;

        private bool totalchargesexploitationFieldSpecified;

        private decimal resultatexploitationField;

        private bool resultatexploitationFieldSpecified;

        private decimal resultatfinancierField;

        private bool resultatfinancierFieldSpecified;

        private decimal resultatexceptionnelField;

        private bool resultatexceptionnelFieldSpecified;

        private decimal participationimpotsurbeneficeField;

        private bool participationimpotsurbeneficeFieldSpecified;

        private decimal beneficeperteField;

        private bool beneficeperteFieldSpecified;

        private decimal prelevementnotindassocscpField;

        private bool prelevementnotindassocscpFieldSpecified;

        private decimal situationnotindassocscpField;

        private bool situationnotindassocscpFieldSpecified;

        private int nombretaxesField;

        private bool nombretaxesFieldSpecified;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-produits-exploitation")]
        public decimal totalproduitsexploitation {
            get {
                return this.totalproduitsexploitationField;
            }
            set {
                this.totalproduitsexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalproduitsexploitationSpecified {
            get {
                return this.totalproduitsexploitationFieldSpecified;
            }
            set {
                this.totalproduitsexploitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("salaires-charges-soc")]
        public decimal salaireschargessoc {
            get {
                return this.salaireschargessocField;
            }
            set {
                this.salaireschargessocField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool salaireschargessocSpecified {
            get {
                return this.salaireschargessocFieldSpecified;
            }
            set {
                this.salaireschargessocFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cotisations-crpcen-sur-produits")]
        public decimal cotisationscrpcensurproduits {
            get {
                return this.cotisationscrpcensurproduitsField;
            }
            set {
                this.cotisationscrpcensurproduitsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool cotisationscrpcensurproduitsSpecified {
            get {
                return this.cotisationscrpcensurproduitsFieldSpecified;
            }
            set {
                this.cotisationscrpcensurproduitsFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("remuneration-ch-sociales-notaires-sel")]
        public decimal remunerationchsocialesnotairessel {
            get {
                return this.remunerationchsocialesnotairesselField;
            }
            set {
                this.remunerationchsocialesnotairesselField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool remunerationchsocialesnotairesselSpecified {
            get {
                return this.remunerationchsocialesnotairesselFieldSpecified;
            }
            set {
                this.remunerationchsocialesnotairesselFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cotisations-sociales-notaires-ind-scp")]
        public decimal cotisationssocialesnotairesindscp {
            get {
                return this.cotisationssocialesnotairesindscpField;
            }
            set {
                this.cotisationssocialesnotairesindscpField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool cotisationssocialesnotairesindscpSpecified {
            get {
                return this.cotisationssocialesnotairesindscpFieldSpecified;
            }
            set {
                this.cotisationssocialesnotairesindscpFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-charges-exploit")]
        public decimal autreschargesexploit {
            get {
                return this.autreschargesexploitField;
            }
            set {
                this.autreschargesexploitField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autreschargesexploitSpecified {
            get {
                return this.autreschargesexploitFieldSpecified;
            }
            set {
                this.autreschargesexploitFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-charges-exploitation")]
        public decimal totalchargesexploitation {
            get {
                return this.totalchargesexploitationField;
            }
            set {
                this.totalchargesexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalchargesexploitationSpecified {
            get {
                return this.totalchargesexploitationFieldSpecified;
            }
            set {
                this.totalchargesexploitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-exploitation")]
        public decimal resultatexploitation {
            get {
                return this.resultatexploitationField;
            }
            set {
                this.resultatexploitationField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatexploitationSpecified {
            get {
                return this.resultatexploitationFieldSpecified;
            }
            set {
                this.resultatexploitationFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
        public decimal resultatfinancier {
            get {
                return this.resultatfinancierField;
            }
            set {
                this.resultatfinancierField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatfinancierSpecified {
            get {
                return this.resultatfinancierFieldSpecified;
            }
            set {
                this.resultatfinancierFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
        public decimal resultatexceptionnel {
            get {
                return this.resultatexceptionnelField;
            }
            set {
                this.resultatexceptionnelField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatexceptionnelSpecified {
            get {
                return this.resultatexceptionnelFieldSpecified;
            }
            set {
                this.resultatexceptionnelFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("participation-impot-sur-benefice")]
        public decimal participationimpotsurbenefice {
            get {
                return this.participationimpotsurbeneficeField;
            }
            set {
                this.participationimpotsurbeneficeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool participationimpotsurbeneficeSpecified {
            get {
                return this.participationimpotsurbeneficeFieldSpecified;
            }
            set {
                this.participationimpotsurbeneficeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("benefice-perte")]
        public decimal beneficeperte {
            get {
                return this.beneficeperteField;
            }
            set {
                this.beneficeperteField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool beneficeperteSpecified {
            get {
                return this.beneficeperteFieldSpecified;
            }
            set {
                this.beneficeperteFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("prelevement-not-ind-assoc-scp")]
        public decimal prelevementnotindassocscp {
            get {
                return this.prelevementnotindassocscpField;
            }
            set {
                this.prelevementnotindassocscpField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool prelevementnotindassocscpSpecified {
            get {
                return this.prelevementnotindassocscpFieldSpecified;
            }
            set {
                this.prelevementnotindassocscpFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("situation-not-ind-assoc-scp")]
        public decimal situationnotindassocscp {
            get {
                return this.situationnotindassocscpField;
            }
            set {
                this.situationnotindassocscpField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool situationnotindassocscpSpecified {
            get {
                return this.situationnotindassocscpFieldSpecified;
            }
            set {
                this.situationnotindassocscpFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("nombre-taxes")]
        public int nombretaxes {
            get {
                return this.nombretaxesField;
            }
            set {
                this.nombretaxesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool nombretaxesSpecified {
            get {
                return this.nombretaxesFieldSpecified;
            }
            set {
                this.nombretaxesFieldSpecified = value;
            }
        }
    }
    
    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class tableaudebordSyntheseComptebilan {
        private decimal immobilisationsField;

        private bool immobilisationsFieldSpecified;

        private decimal actifscirculantsdiverssaufisField;

        private bool actifscirculantsdiverssaufisFieldSpecified;

        private decimal acomptesisField;

        private bool acomptesisFieldSpecified;

        private decimal valeursmobplacementField;

        private bool valeursmobplacementFieldSpecified;

        private decimal totaldispoofficesField;

        private bool totaldispoofficesFieldSpecified;

        private decimal encaissereglementeeField;

        private bool encaissereglementeeFieldSpecified;

        private decimal fondsdetenusField;

        private bool fondsdetenusFieldSpecified;

        private decimal totalactifField;

        private bool totalactifFieldSpecified;

        private decimal capitauxpropresField;

        private bool capitauxpropresFieldSpecified;

        private decimal capitauxempruntesField;

        private bool capitauxempruntesFieldSpecified;

        private decimal autresressourcesField;

        private bool autresressourcesFieldSpecified;

        private decimal dettescourttermeField;

        private bool dettescourttermeFieldSpecified;

        private decimal autrespassifsField;

        private bool autrespassifsFieldSpecified;

        private decimal totalpassifField;

        private bool totalpassifFieldSpecified;

        /// <remarks/>
        public decimal immobilisations {
            get {
                return this.immobilisationsField;
            }
            set {
                this.immobilisationsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool immobilisationsSpecified {
            get {
                return this.immobilisationsFieldSpecified;
            }
            set {
                this.immobilisationsFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("actifs-circulants-divers-sauf-is")]
        public decimal actifscirculantsdiverssaufis {
            get {
                return this.actifscirculantsdiverssaufisField;
            }
            set {
                this.actifscirculantsdiverssaufisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool actifscirculantsdiverssaufisSpecified {
            get {
                return this.actifscirculantsdiverssaufisFieldSpecified;
            }
            set {
                this.actifscirculantsdiverssaufisFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("acomptes-is")]
        public decimal acomptesis {
            get {
                return this.acomptesisField;
            }
            set {
                this.acomptesisField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool acomptesisSpecified {
            get {
                return this.acomptesisFieldSpecified;
            }
            set {
                this.acomptesisFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("valeurs-mob-placement")]
        public decimal valeursmobplacement {
            get {
                return this.valeursmobplacementField;
            }
            set {
                this.valeursmobplacementField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool valeursmobplacementSpecified {
            get {
                return this.valeursmobplacementFieldSpecified;
            }
            set {
                this.valeursmobplacementFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-dispo-offices")]
        public decimal totaldispooffices {
            get {
                return this.totaldispoofficesField;
            }
            set {
                this.totaldispoofficesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaldispoofficesSpecified {
            get {
                return this.totaldispoofficesFieldSpecified;
            }
            set {
                this.totaldispoofficesFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("encaisse-reglementee")]
        public decimal encaissereglementee {
            get {
                return this.encaissereglementeeField;
            }
            set {
                this.encaissereglementeeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool encaissereglementeeSpecified {
            get {
                return this.encaissereglementeeFieldSpecified;
            }
            set {
                this.encaissereglementeeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("fonds-detenus")]
        public decimal fondsdetenus {
            get {
                return this.fondsdetenusField;
            }
            set {
                this.fondsdetenusField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool fondsdetenusSpecified {
            get {
                return this.fondsdetenusFieldSpecified;
            }
            set {
                this.fondsdetenusFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-actif")]
        public decimal totalactif {
            get {
                return this.totalactifField;
            }
            set {
                this.totalactifField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalactifSpecified {
            get {
                return this.totalactifFieldSpecified;
            }
            set {
                this.totalactifFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
        public decimal capitauxpropres {
            get {
                return this.capitauxpropresField;
            }
            set {
                this.capitauxpropresField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool capitauxpropresSpecified {
            get {
                return this.capitauxpropresFieldSpecified;
            }
            set {
                this.capitauxpropresFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("capitaux-empruntes")]
        public decimal capitauxempruntes {
            get {
                return this.capitauxempruntesField;
            }
            set {
                this.capitauxempruntesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool capitauxempruntesSpecified {
            get {
                return this.capitauxempruntesFieldSpecified;
            }
            set {
                this.capitauxempruntesFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-ressources")]
        public decimal autresressources {
            get {
                return this.autresressourcesField;
            }
            set {
                this.autresressourcesField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresressourcesSpecified {
            get {
                return this.autresressourcesFieldSpecified;
            }
            set {
                this.autresressourcesFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("dettes-court-terme")]
        public decimal dettescourtterme {
            get {
                return this.dettescourttermeField;
            }
            set {
                this.dettescourttermeField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettescourttermeSpecified {
            get {
                return this.dettescourttermeFieldSpecified;
            }
            set {
                this.dettescourttermeFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-passifs")]
        public decimal autrespassifs {
            get {
                return this.autrespassifsField;
            }
            set {
                this.autrespassifsField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autrespassifsSpecified {
            get {
                return this.autrespassifsFieldSpecified;
            }
            set {
                this.autrespassifsFieldSpecified = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-passif")]
        public decimal totalpassif {
            get {
                return this.totalpassifField;
            }
            set {
                this.totalpassifField = value;
            }
        }
        
        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalpassifSpecified {
            get {
                return this.totalpassifFieldSpecified;
            }
            set {
                this.totalpassifFieldSpecified = value;
            }
        }
    }
}
