namespace tdbv2 {
    using System.Xml.Serialization;

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordAnalysefondsroulementActifcirculant {
        
        private decimal encoursprestationsField;
        
        private bool encoursprestationsFieldSpecified;
        
        private decimal creancesclientdebField;
        
        private bool creancesclientdebFieldSpecified;
        
        private decimal creancesnotairesparticipationField;
        
        private bool creancesnotairesparticipationFieldSpecified;
        
        private decimal associescomptescourantsdebField;
        
        private bool associescomptescourantsdebFieldSpecified;
        
        private decimal acomptesimpotsocField;
        
        private bool acomptesimpotsocFieldSpecified;
        
        private decimal enreghypothequesField;
        
        private bool enreghypothequesFieldSpecified;
        
        private decimal comptesattenteField;
        
        private bool comptesattenteFieldSpecified;
        
        private decimal compteabochargesField;
        
        private bool compteabochargesFieldSpecified;
        
        private decimal autrescreancesField;
        
        private bool autrescreancesFieldSpecified;
        
        private decimal totalgField;
        
        private bool totalgFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("encours-prestations")]
        public decimal encoursprestations {
            get {
                return this.encoursprestationsField;
            }
            set {
                this.encoursprestationsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool encoursprestationsSpecified {
            get {
                return this.encoursprestationsFieldSpecified;
            }
            set {
                this.encoursprestationsFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool creancesclientdebSpecified {
            get {
                return this.creancesclientdebFieldSpecified;
            }
            set {
                this.creancesclientdebFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool creancesnotairesparticipationSpecified {
            get {
                return this.creancesnotairesparticipationFieldSpecified;
            }
            set {
                this.creancesnotairesparticipationFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool associescomptescourantsdebSpecified {
            get {
                return this.associescomptescourantsdebFieldSpecified;
            }
            set {
                this.associescomptescourantsdebFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool acomptesimpotsocSpecified {
            get {
                return this.acomptesimpotsocFieldSpecified;
            }
            set {
                this.acomptesimpotsocFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool enreghypothequesSpecified {
            get {
                return this.enreghypothequesFieldSpecified;
            }
            set {
                this.enreghypothequesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool comptesattenteSpecified {
            get {
                return this.comptesattenteFieldSpecified;
            }
            set {
                this.comptesattenteFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool compteabochargesSpecified {
            get {
                return this.compteabochargesFieldSpecified;
            }
            set {
                this.compteabochargesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autrescreancesSpecified {
            get {
                return this.autrescreancesFieldSpecified;
            }
            set {
                this.autrescreancesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalgSpecified {
            get {
                return this.totalgFieldSpecified;
            }
            set {
                this.totalgFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordAnalysefondsroulementDettescourtterme {
        
        private decimal dettesfournisseursField;
        
        private bool dettesfournisseursFieldSpecified;
        
        private decimal dettessocialesField;
        
        private bool dettessocialesFieldSpecified;
        
        private decimal dettesfiscalesField;
        
        private bool dettesfiscalesFieldSpecified;
        
        private decimal dettesnotairesparticipationField;
        
        private bool dettesnotairesparticipationFieldSpecified;
        
        private decimal dettesorgprofessionnelsField;
        
        private bool dettesorgprofessionnelsFieldSpecified;
        
        private decimal autresdettescourttermeField;
        
        private bool autresdettescourttermeFieldSpecified;
        
        private decimal totalhField;
        
        private bool totalhFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-fournisseurs")]
        public decimal dettesfournisseurs {
            get {
                return this.dettesfournisseursField;
            }
            set {
                this.dettesfournisseursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettesfournisseursSpecified {
            get {
                return this.dettesfournisseursFieldSpecified;
            }
            set {
                this.dettesfournisseursFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettessocialesSpecified {
            get {
                return this.dettessocialesFieldSpecified;
            }
            set {
                this.dettessocialesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettesfiscalesSpecified {
            get {
                return this.dettesfiscalesFieldSpecified;
            }
            set {
                this.dettesfiscalesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettesnotairesparticipationSpecified {
            get {
                return this.dettesnotairesparticipationFieldSpecified;
            }
            set {
                this.dettesnotairesparticipationFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettesorgprofessionnelsSpecified {
            get {
                return this.dettesorgprofessionnelsFieldSpecified;
            }
            set {
                this.dettesorgprofessionnelsFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresdettescourttermeSpecified {
            get {
                return this.autresdettescourttermeFieldSpecified;
            }
            set {
                this.autresdettescourttermeFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalhSpecified {
            get {
                return this.totalhFieldSpecified;
            }
            set {
                this.totalhFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordAnalysefondsroulementTresoreriemoinsdettescourtterme {
        
        private decimal totalkField;
        
        private bool totalkFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("total-k")]
        public decimal totalk {
            get {
                return this.totalkField;
            }
            set {
                this.totalkField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalkSpecified {
            get {
                return this.totalkFieldSpecified;
            }
            set {
                this.totalkFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordAnalysefondsroulementAutrespassif {
        
        private decimal dettescongespayesField;
        
        private bool dettescongespayesFieldSpecified;
        
        private decimal compteabochargesField;
        
        private bool compteabochargesFieldSpecified;
        
        private decimal associescomptescrediteursField;
        
        private bool associescomptescrediteursFieldSpecified;
        
        private decimal totaliField;
        
        private bool totaliFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("dettes-conges-payes")]
        public decimal dettescongespayes {
            get {
                return this.dettescongespayesField;
            }
            set {
                this.dettescongespayesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool dettescongespayesSpecified {
            get {
                return this.dettescongespayesFieldSpecified;
            }
            set {
                this.dettescongespayesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool compteabochargesSpecified {
            get {
                return this.compteabochargesFieldSpecified;
            }
            set {
                this.compteabochargesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool associescomptescrediteursSpecified {
            get {
                return this.associescomptescrediteursFieldSpecified;
            }
            set {
                this.associescomptescrediteursFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaliSpecified {
            get {
                return this.totaliFieldSpecified;
            }
            set {
                this.totaliFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordAnalysefondsroulementFondsroulement {
        
        private decimal totaljField;
        
        private bool totaljFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("total-j")]
        public decimal totalj {
            get {
                return this.totaljField;
            }
            set {
                this.totaljField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaljSpecified {
            get {
                return this.totaljFieldSpecified;
            }
            set {
                this.totaljFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordOriginefondsroulement {
        
        private tableaudebordOriginefondsroulementRessources ressourcesField;
        
        private tableaudebordOriginefondsroulementEmploispermanents emploispermanentsField;
        
        private tableaudebordOriginefondsroulementFondsroulement fondsroulementField;
        
        public tableaudebordOriginefondsroulementRessources ressources {
            get {
                return this.ressourcesField;
            }
            set {
                this.ressourcesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emplois-permanents")]
        public tableaudebordOriginefondsroulementEmploispermanents emploispermanents {
            get {
                return this.emploispermanentsField;
            }
            set {
                this.emploispermanentsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fonds-roulement")]
        public tableaudebordOriginefondsroulementFondsroulement fondsroulement {
            get {
                return this.fondsroulementField;
            }
            set {
                this.fondsroulementField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordOriginefondsroulementRessources {
        
        private tableaudebordOriginefondsroulementRessourcesCapitauxpropres capitauxpropresField;
        
        private tableaudebordOriginefondsroulementRessourcesCapitauxempruntes capitauxempruntesField;
        
        private decimal totallField;
        
        private bool totallFieldSpecified;
        
        private tableaudebordOriginefondsroulementRessourcesAutresressources autresressourcesField;
        
        [System.Xml.Serialization.XmlElementAttribute("capitaux-propres")]
        public tableaudebordOriginefondsroulementRessourcesCapitauxpropres capitauxpropres {
            get {
                return this.capitauxpropresField;
            }
            set {
                this.capitauxpropresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("capitaux-empruntes")]
        public tableaudebordOriginefondsroulementRessourcesCapitauxempruntes capitauxempruntes {
            get {
                return this.capitauxempruntesField;
            }
            set {
                this.capitauxempruntesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-l")]
        public decimal totall {
            get {
                return this.totallField;
            }
            set {
                this.totallField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totallSpecified {
            get {
                return this.totallFieldSpecified;
            }
            set {
                this.totallFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-ressources")]
        public tableaudebordOriginefondsroulementRessourcesAutresressources autresressources {
            get {
                return this.autresressourcesField;
            }
            set {
                this.autresressourcesField = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordOriginefondsroulementRessourcesCapitauxpropres {
        
        private decimal capitalsocialField;
        
        private bool capitalsocialFieldSpecified;
        
        private decimal associescapitalsouscritField;
        
        private bool associescapitalsouscritFieldSpecified;
        
        private decimal associesoperationcapitalField;
        
        private bool associesoperationcapitalFieldSpecified;
        
        private decimal reservesField;
        
        private bool reservesFieldSpecified;
        
        private decimal reportnouveauField;
        
        private bool reportnouveauFieldSpecified;
        
        private decimal associescomptesbloquesField;
        
        private bool associescomptesbloquesFieldSpecified;
        
        private decimal subventionsinvestField;
        
        private bool subventionsinvestFieldSpecified;
        
        private decimal provisionsreglementeesField;
        
        private bool provisionsreglementeesFieldSpecified;
        
        private decimal provisionsrisquesField;
        
        private bool provisionsrisquesFieldSpecified;
        
        private decimal totallunField;
        
        private bool totallunFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("capital-social")]
        public decimal capitalsocial {
            get {
                return this.capitalsocialField;
            }
            set {
                this.capitalsocialField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool capitalsocialSpecified {
            get {
                return this.capitalsocialFieldSpecified;
            }
            set {
                this.capitalsocialFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool associescapitalsouscritSpecified {
            get {
                return this.associescapitalsouscritFieldSpecified;
            }
            set {
                this.associescapitalsouscritFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool associesoperationcapitalSpecified {
            get {
                return this.associesoperationcapitalFieldSpecified;
            }
            set {
                this.associesoperationcapitalFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool reservesSpecified {
            get {
                return this.reservesFieldSpecified;
            }
            set {
                this.reservesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool reportnouveauSpecified {
            get {
                return this.reportnouveauFieldSpecified;
            }
            set {
                this.reportnouveauFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool associescomptesbloquesSpecified {
            get {
                return this.associescomptesbloquesFieldSpecified;
            }
            set {
                this.associescomptesbloquesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool subventionsinvestSpecified {
            get {
                return this.subventionsinvestFieldSpecified;
            }
            set {
                this.subventionsinvestFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool provisionsreglementeesSpecified {
            get {
                return this.provisionsreglementeesFieldSpecified;
            }
            set {
                this.provisionsreglementeesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool provisionsrisquesSpecified {
            get {
                return this.provisionsrisquesFieldSpecified;
            }
            set {
                this.provisionsrisquesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totallunSpecified {
            get {
                return this.totallunFieldSpecified;
            }
            set {
                this.totallunFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordOriginefondsroulementRessourcesCapitauxempruntes {
        
        private decimal empruntsetabcreditsField;
        
        private bool empruntsetabcreditsFieldSpecified;
        
        private decimal empruntsdettesdiversesField;
        
        private bool empruntsdettesdiversesFieldSpecified;
        
        private decimal totalldeuxField;
        
        private bool totalldeuxFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("emprunts-etab-credits")]
        public decimal empruntsetabcredits {
            get {
                return this.empruntsetabcreditsField;
            }
            set {
                this.empruntsetabcreditsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool empruntsetabcreditsSpecified {
            get {
                return this.empruntsetabcreditsFieldSpecified;
            }
            set {
                this.empruntsetabcreditsFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool empruntsdettesdiversesSpecified {
            get {
                return this.empruntsdettesdiversesFieldSpecified;
            }
            set {
                this.empruntsdettesdiversesFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totalldeuxSpecified {
            get {
                return this.totalldeuxFieldSpecified;
            }
            set {
                this.totalldeuxFieldSpecified = value;
            }
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/TDB")]
    public class tableaudebordOriginefondsroulementRessourcesAutresressources {
        
        private decimal resultatexerciceField;
        
        private bool resultatexerciceFieldSpecified;
        
        private decimal prelevementsnotairesassociesscpField;
        
        private bool prelevementsnotairesassociesscpFieldSpecified;
        
        private decimal prelevementsnotaireindivField;
        
        private bool prelevementsnotaireindivFieldSpecified;
        
        private decimal totaloField;
        
        private bool totaloFieldSpecified;
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-exercice")]
        public decimal resultatexercice {
            get {
                return this.resultatexerciceField;
            }
            set {
                this.resultatexerciceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool resultatexerciceSpecified {
            get {
                return this.resultatexerciceFieldSpecified;
            }
            set {
                this.resultatexerciceFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool prelevementsnotairesassociesscpSpecified {
            get {
                return this.prelevementsnotairesassociesscpFieldSpecified;
            }
            set {
                this.prelevementsnotairesassociesscpFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool prelevementsnotaireindivSpecified {
            get {
                return this.prelevementsnotaireindivFieldSpecified;
            }
            set {
                this.prelevementsnotaireindivFieldSpecified = value;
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
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool totaloSpecified {
            get {
                return this.totaloFieldSpecified;
            }
            set {
                this.totaloFieldSpecified = value;
            }
        }
    }
}
