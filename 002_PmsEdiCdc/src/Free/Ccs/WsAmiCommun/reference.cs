#pragma warning disable 1591

    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Origine_FondsRoulement_TypeRessourcesCapitauxpropres {
        
        private decimal capitalsocialField;
        
        private decimal associescapitalsouscritField;
        
        private decimal associesoperationcapitalField;
        
        private decimal reservesField;
        
        private decimal reportnouveauField;
        
        private decimal associescomptesbloquesField;
        
        private decimal subventionsinvestField;
        
        private decimal provisionsreglementeesField;
        
        private decimal provisionsrisquesField;
        
        private decimal totallunField;
        
        [System.Xml.Serialization.XmlElementAttribute("capital-social")]
        public decimal capitalsocial {
            get {
                return this.capitalsocialField;
            }
            set {
                this.capitalsocialField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("associes-capital-souscrit")]
        public decimal associescapitalsouscrit {
            get {
                return this.associescapitalsouscritField;
            }
            set {
                this.associescapitalsouscritField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("associes-operation-capital")]
        public decimal associesoperationcapital {
            get {
                return this.associesoperationcapitalField;
            }
            set {
                this.associesoperationcapitalField = value;
            }
        }
        
        public decimal reserves {
            get {
                return this.reservesField;
            }
            set {
                this.reservesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("report-nouveau")]
        public decimal reportnouveau {
            get {
                return this.reportnouveauField;
            }
            set {
                this.reportnouveauField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("associes-comptes-bloques")]
        public decimal associescomptesbloques {
            get {
                return this.associescomptesbloquesField;
            }
            set {
                this.associescomptesbloquesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("subventions-invest")]
        public decimal subventionsinvest {
            get {
                return this.subventionsinvestField;
            }
            set {
                this.subventionsinvestField = value;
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
        
        [System.Xml.Serialization.XmlElementAttribute("provisions-risques")]
        public decimal provisionsrisques {
            get {
                return this.provisionsrisquesField;
            }
            set {
                this.provisionsrisquesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-l-un")]
        public decimal totallun {
            get {
                return this.totallunField;
            }
            set {
                this.totallunField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Origine_FondsRoulement_TypeRessourcesCapitauxempruntes {
        
        private decimal empruntsetabcreditsField;
        
        private decimal empruntsdettesdiversesField;
        
        private decimal totalldeuxField;
        
        [System.Xml.Serialization.XmlElementAttribute("emprunts-etab-credits")]
        public decimal empruntsetabcredits {
            get {
                return this.empruntsetabcreditsField;
            }
            set {
                this.empruntsetabcreditsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emprunts-dettes-diverses")]
        public decimal empruntsdettesdiverses {
            get {
                return this.empruntsdettesdiversesField;
            }
            set {
                this.empruntsdettesdiversesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-l-deux")]
        public decimal totalldeux {
            get {
                return this.totalldeuxField;
            }
            set {
                this.totalldeuxField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Origine_FondsRoulement_TypeRessourcesAutresressources {
        
        private decimal resultatexerciceField;
        
        private decimal prelevementsnotairesassociesscpField;
        
        private decimal prelevementsnotaireindivField;
        
        private decimal totaloField;
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-exercice")]
        public decimal resultatexercice {
            get {
                return this.resultatexerciceField;
            }
            set {
                this.resultatexerciceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("prelevements-notaires-associes-scp")]
        public decimal prelevementsnotairesassociesscp {
            get {
                return this.prelevementsnotairesassociesscpField;
            }
            set {
                this.prelevementsnotairesassociesscpField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("prelevements-notaire-indiv")]
        public decimal prelevementsnotaireindiv {
            get {
                return this.prelevementsnotaireindivField;
            }
            set {
                this.prelevementsnotaireindivField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-o")]
        public decimal totalo {
            get {
                return this.totaloField;
            }
            set {
                this.totaloField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Origine_FondsRoulement_TypeEmploispermanents {
        
        private decimal immoincorporellesField;
        
        private decimal amortimmoincorpField;
        
        private decimal immocorporellesField;
        
        private decimal amortimmocorpField;
        
        private decimal immofinancieresField;
        
        private decimal amortimmofinancField;
        
        private decimal totalmField;
        
        [System.Xml.Serialization.XmlElementAttribute("immo-incorporelles")]
        public decimal immoincorporelles {
            get {
                return this.immoincorporellesField;
            }
            set {
                this.immoincorporellesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("amort-immo-incorp")]
        public decimal amortimmoincorp {
            get {
                return this.amortimmoincorpField;
            }
            set {
                this.amortimmoincorpField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immo-corporelles")]
        public decimal immocorporelles {
            get {
                return this.immocorporellesField;
            }
            set {
                this.immocorporellesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("amort-immo-corp")]
        public decimal amortimmocorp {
            get {
                return this.amortimmocorpField;
            }
            set {
                this.amortimmocorpField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("immo-financieres")]
        public decimal immofinancieres {
            get {
                return this.immofinancieresField;
            }
            set {
                this.immofinancieresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("amort-immo-financ")]
        public decimal amortimmofinanc {
            get {
                return this.amortimmofinancField;
            }
            set {
                this.amortimmofinancField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-m")]
        public decimal totalm {
            get {
                return this.totalmField;
            }
            set {
                this.totalmField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Origine_FondsRoulement_TypeFondsroulement {
        
        private decimal totalnField;
        
        [System.Xml.Serialization.XmlElementAttribute("total-n")]
        public decimal totaln {
            get {
                return this.totalnField;
            }
            set {
                this.totalnField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Analyse_Fonds_Roulement_Type {
        
        private Analyse_Fonds_Roulement_TypeActifcirculant actifcirculantField;
        
        private Analyse_Fonds_Roulement_TypeDettescourtterme dettescourttermeField;
        
        private Analyse_Fonds_Roulement_TypeTresoreriemoinsdettescourtterme tresoreriemoinsdettescourttermeField;
        
        private Analyse_Fonds_Roulement_TypeAutrespassif autrespassifField;
        
        private Analyse_Fonds_Roulement_TypeFondsroulement fondsroulementField;
        
        [System.Xml.Serialization.XmlElementAttribute("actif-circulant")]
        public Analyse_Fonds_Roulement_TypeActifcirculant actifcirculant {
            get {
                return this.actifcirculantField;
            }
            set {
                this.actifcirculantField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-court-terme")]
        public Analyse_Fonds_Roulement_TypeDettescourtterme dettescourtterme {
            get {
                return this.dettescourttermeField;
            }
            set {
                this.dettescourttermeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("tresorerie-moins-dettes-court-terme")]
        public Analyse_Fonds_Roulement_TypeTresoreriemoinsdettescourtterme tresoreriemoinsdettescourtterme {
            get {
                return this.tresoreriemoinsdettescourttermeField;
            }
            set {
                this.tresoreriemoinsdettescourttermeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-passif")]
        public Analyse_Fonds_Roulement_TypeAutrespassif autrespassif {
            get {
                return this.autrespassifField;
            }
            set {
                this.autrespassifField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
        public Analyse_Fonds_Roulement_TypeFondsroulement fondsroulement {
            get {
                return this.fondsroulementField;
            }
            set {
                this.fondsroulementField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Analyse_Fonds_Roulement_TypeActifcirculant {
        
        private decimal encoursprestationsField;
        
        private decimal creancesclientdebField;
        
        private decimal creancesnotairesparticipationField;
        
        private decimal associescomptescourantsdebField;
        
        private decimal acomptesimpotsocField;
        
        private decimal enreghypothequesField;
        
        private decimal comptesattenteField;
        
        private decimal compteabochargesField;
        
        private decimal autrescreancesField;
        
        private decimal totalgField;
        
        [System.Xml.Serialization.XmlElementAttribute("encours-prestations")]
        public decimal encoursprestations {
            get {
                return this.encoursprestationsField;
            }
            set {
                this.encoursprestationsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("creances-client-deb")]
        public decimal creancesclientdeb {
            get {
                return this.creancesclientdebField;
            }
            set {
                this.creancesclientdebField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("creances-notaires-participation")]
        public decimal creancesnotairesparticipation {
            get {
                return this.creancesnotairesparticipationField;
            }
            set {
                this.creancesnotairesparticipationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("associes-comptes-courants-deb")]
        public decimal associescomptescourantsdeb {
            get {
                return this.associescomptescourantsdebField;
            }
            set {
                this.associescomptescourantsdebField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("acomptes-impot-soc")]
        public decimal acomptesimpotsoc {
            get {
                return this.acomptesimpotsocField;
            }
            set {
                this.acomptesimpotsocField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("enreg-hypotheques")]
        public decimal enreghypotheques {
            get {
                return this.enreghypothequesField;
            }
            set {
                this.enreghypothequesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-attente")]
        public decimal comptesattente {
            get {
                return this.comptesattenteField;
            }
            set {
                this.comptesattenteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("compte-abo-charges")]
        public decimal compteabocharges {
            get {
                return this.compteabochargesField;
            }
            set {
                this.compteabochargesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-creances")]
        public decimal autrescreances {
            get {
                return this.autrescreancesField;
            }
            set {
                this.autrescreancesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-g")]
        public decimal totalg {
            get {
                return this.totalgField;
            }
            set {
                this.totalgField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Analyse_Fonds_Roulement_TypeDettescourtterme {
        
        private decimal dettesfournisseursField;
        
        private decimal dettessocialesField;
        
        private decimal dettesfiscalesField;
        
        private decimal dettesnotairesparticipationField;
        
        private decimal dettesorgprofessionnelsField;
        
        private decimal autresdettescourttermeField;
        
        private decimal totalhField;
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-fournisseurs")]
        public decimal dettesfournisseurs {
            get {
                return this.dettesfournisseursField;
            }
            set {
                this.dettesfournisseursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-sociales")]
        public decimal dettessociales {
            get {
                return this.dettessocialesField;
            }
            set {
                this.dettessocialesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-fiscales")]
        public decimal dettesfiscales {
            get {
                return this.dettesfiscalesField;
            }
            set {
                this.dettesfiscalesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-notaires-participation")]
        public decimal dettesnotairesparticipation {
            get {
                return this.dettesnotairesparticipationField;
            }
            set {
                this.dettesnotairesparticipationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-org-professionnels")]
        public decimal dettesorgprofessionnels {
            get {
                return this.dettesorgprofessionnelsField;
            }
            set {
                this.dettesorgprofessionnelsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-dettes-court-terme")]
        public decimal autresdettescourtterme {
            get {
                return this.autresdettescourttermeField;
            }
            set {
                this.autresdettescourttermeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-h")]
        public decimal totalh {
            get {
                return this.totalhField;
            }
            set {
                this.totalhField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Analyse_Fonds_Roulement_TypeTresoreriemoinsdettescourtterme {
        
        private decimal totalkField;
        
        [System.Xml.Serialization.XmlElementAttribute("total-k")]
        public decimal totalk {
            get {
                return this.totalkField;
            }
            set {
                this.totalkField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Analyse_Fonds_Roulement_TypeAutrespassif {
        
        private decimal dettescongespayesField;
        
        private decimal compteabochargesField;
        
        private decimal associescomptescrediteursField;
        
        private decimal totaliField;
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-conges-payes")]
        public decimal dettescongespayes {
            get {
                return this.dettescongespayesField;
            }
            set {
                this.dettescongespayesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("compte-abo-charges")]
        public decimal compteabocharges {
            get {
                return this.compteabochargesField;
            }
            set {
                this.compteabochargesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("associes-comptes-crediteurs")]
        public decimal associescomptescrediteurs {
            get {
                return this.associescomptescrediteursField;
            }
            set {
                this.associescomptescrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-i")]
        public decimal totali {
            get {
                return this.totaliField;
            }
            set {
                this.totaliField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Analyse_Fonds_Roulement_TypeFondsroulement {
        
        private decimal totaljField;
        
        [System.Xml.Serialization.XmlElementAttribute("total-j")]
        public decimal totalj {
            get {
                return this.totaljField;
            }
            set {
                this.totaljField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_Type {
        
        private Fonds_Dispo_TypeEncaissereglementee encaissereglementeeField;
        
        private Fonds_Dispo_TypeFondsdetenus fondsdetenusField;
        
        private Fonds_Dispo_TypeCouvfondsdetenus couvfondsdetenusField;
        
        private Fonds_Dispo_TypeTotaldisponibilitesoffice totaldisponibilitesofficeField;
        
        private Fonds_Dispo_TypeValeursmobplacement valeursmobplacementField;
        
        private Fonds_Dispo_TypeTresorerie tresorerieField;
        
        [System.Xml.Serialization.XmlElementAttribute("encaisse-reglementee")]
        public Fonds_Dispo_TypeEncaissereglementee encaissereglementee {
            get {
                return this.encaissereglementeeField;
            }
            set {
                this.encaissereglementeeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-detenus")]
        public Fonds_Dispo_TypeFondsdetenus fondsdetenus {
            get {
                return this.fondsdetenusField;
            }
            set {
                this.fondsdetenusField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("couv-fonds-detenus")]
        public Fonds_Dispo_TypeCouvfondsdetenus couvfondsdetenus {
            get {
                return this.couvfondsdetenusField;
            }
            set {
                this.couvfondsdetenusField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-disponibilites-office")]
        public Fonds_Dispo_TypeTotaldisponibilitesoffice totaldisponibilitesoffice {
            get {
                return this.totaldisponibilitesofficeField;
            }
            set {
                this.totaldisponibilitesofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("valeurs-mob-placement")]
        public Fonds_Dispo_TypeValeursmobplacement valeursmobplacement {
            get {
                return this.valeursmobplacementField;
            }
            set {
                this.valeursmobplacementField = value;
            }
        }
        
        public Fonds_Dispo_TypeTresorerie tresorerie {
            get {
                return this.tresorerieField;
            }
            set {
                this.tresorerieField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeEncaissereglementee {
        
        private decimal caisseField;
        
        private decimal chequesencaisserField;
        
        private decimal cdccomptesdispocouranteField;
        
        private decimal cdccomptesdepotsobligatoiresField;
        
        private decimal totalaField;
        
        public decimal caisse {
            get {
                return this.caisseField;
            }
            set {
                this.caisseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cheques-encaisser")]
        public decimal chequesencaisser {
            get {
                return this.chequesencaisserField;
            }
            set {
                this.chequesencaisserField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cdc-comptes-dispo-courante")]
        public decimal cdccomptesdispocourante {
            get {
                return this.cdccomptesdispocouranteField;
            }
            set {
                this.cdccomptesdispocouranteField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cdc-comptes-depots-obligatoires")]
        public decimal cdccomptesdepotsobligatoires {
            get {
                return this.cdccomptesdepotsobligatoiresField;
            }
            set {
                this.cdccomptesdepotsobligatoiresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-a")]
        public decimal totala {
            get {
                return this.totalaField;
            }
            set {
                this.totalaField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeFondsdetenus {
        
        private Fonds_Dispo_TypeFondsdetenusComptesclientscrediteurs comptesclientscrediteursField;
        
        private Fonds_Dispo_TypeFondsdetenusAutrestierscrediteurs autrestierscrediteursField;
        
        private decimal totalbField;
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-clients-crediteurs")]
        public Fonds_Dispo_TypeFondsdetenusComptesclientscrediteurs comptesclientscrediteurs {
            get {
                return this.comptesclientscrediteursField;
            }
            set {
                this.comptesclientscrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-tiers-crediteurs")]
        public Fonds_Dispo_TypeFondsdetenusAutrestierscrediteurs autrestierscrediteurs {
            get {
                return this.autrestierscrediteursField;
            }
            set {
                this.autrestierscrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-b")]
        public decimal totalb {
            get {
                return this.totalbField;
            }
            set {
                this.totalbField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeFondsdetenusComptesclientscrediteurs {
        
        private decimal cumulsoldescrediteursField;
        
        private decimal comptesregulariserField;
        
        private decimal interetscdcrepartirField;
        
        [System.Xml.Serialization.XmlElementAttribute("cumul-soldes-crediteurs")]
        public decimal cumulsoldescrediteurs {
            get {
                return this.cumulsoldescrediteursField;
            }
            set {
                this.cumulsoldescrediteursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-regulariser")]
        public decimal comptesregulariser {
            get {
                return this.comptesregulariserField;
            }
            set {
                this.comptesregulariserField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("interets-cdc-repartir")]
        public decimal interetscdcrepartir {
            get {
                return this.interetscdcrepartirField;
            }
            set {
                this.interetscdcrepartirField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeFondsdetenusAutrestierscrediteurs {
        
        private Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursEtatimpotsettaxes etatimpotsettaxesField;
        
        private Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursAutrestiers autrestiersField;
        
        [System.Xml.Serialization.XmlElementAttribute("etat-impots-et-taxes")]
        public Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursEtatimpotsettaxes etatimpotsettaxes {
            get {
                return this.etatimpotsettaxesField;
            }
            set {
                this.etatimpotsettaxesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-tiers")]
        public Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursAutrestiers autrestiers {
            get {
                return this.autrestiersField;
            }
            set {
                this.autrestiersField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursEtatimpotsettaxes {
        
        private decimal enregistrementField;
        
        private decimal enregistrementsuretatsField;
        
        private decimal conservationhypothequesField;
        
        private decimal prelevementliberatoireField;
        
        private decimal autresdroitsField;
        
        public decimal enregistrement {
            get {
                return this.enregistrementField;
            }
            set {
                this.enregistrementField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("enregistrement-sur-etats")]
        public decimal enregistrementsuretats {
            get {
                return this.enregistrementsuretatsField;
            }
            set {
                this.enregistrementsuretatsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("conservation-hypotheques")]
        public decimal conservationhypotheques {
            get {
                return this.conservationhypothequesField;
            }
            set {
                this.conservationhypothequesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("prelevement-liberatoire")]
        public decimal prelevementliberatoire {
            get {
                return this.prelevementliberatoireField;
            }
            set {
                this.prelevementliberatoireField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-droits")]
        public decimal autresdroits {
            get {
                return this.autresdroitsField;
            }
            set {
                this.autresdroitsField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeFondsdetenusAutrestierscrediteursAutrestiers {
        
        private decimal fournisseursliescptesclientsField;
        
        [System.Xml.Serialization.XmlElementAttribute("fournisseurs-lies-cptes-clients")]
        public decimal fournisseursliescptesclients {
            get {
                return this.fournisseursliescptesclientsField;
            }
            set {
                this.fournisseursliescptesclientsField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeCouvfondsdetenus {
        
        private decimal totalcField;
        
        [System.Xml.Serialization.XmlElementAttribute("total-c")]
        public decimal totalc {
            get {
                return this.totalcField;
            }
            set {
                this.totalcField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public partial class Fonds_Dispo_TypeTotaldisponibilitesoffice {
        
        private decimal chequesencaissercomptesofficeField;
        
        private decimal comptesbancairesofficeField;
        
        private decimal totaldField;
        
        [System.Xml.Serialization.XmlElementAttribute("cheques-encaisser-comptes-office")]
        public decimal chequesencaissercomptesoffice {
            get {
                return this.chequesencaissercomptesofficeField;
            }
            set {
                this.chequesencaissercomptesofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("comptes-bancaires-office")]
        public decimal comptesbancairesoffice {
            get {
                return this.comptesbancairesofficeField;
            }
            set {
                this.comptesbancairesofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-d")]
        public decimal totald {
            get {
                return this.totaldField;
            }
            set {
                this.totaldField = value;
            }
        }
    }

#pragma warning restore 1591
