/*
 * PELRAZO2017: generated classes of the declaration that this year's files lacked, copied from the
 * fullest copy in another year's namespace, with this year's XML namespace.
 */
namespace PELRAZO2017 {
    using System.Xml.Serialization;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("achats-et-services-exterieurs", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class achatsetservicesexterieurs {
        private decimal achatsetconsommationsField;
        
        private decimal fournituresbureauField;
        
        private decimal soustraitanceField;
        
        private decimal locationchargesimmobilieresetcreditbailimmobilierField;
        
        private decimal locationmobiliereetleasingField;
        
        private decimal entretienmaterielmobilieretmaintenanceField;
        
        private decimal primesdassurancesField;
        
        private decimal etudesrecherchesetdocumentationField;
        
        private decimal interimetpersonnelexterieuralentrepriseField;
        
        private decimal remunerationstiersethonorairesField;
        
        private decimal voyagesetdeplacementsField;
        
        private decimal missionsetreceptionsField;
        
        private decimal affranchissementetfraispostauxdiversField;
        
        private decimal fraistelecommunicationField;
        
        private decimal servicesbancairesetassimilesField;
        
        private decimal cotisationsprofessionnellesobligatoiresField;
        
        private decimal autresField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("achats-et-consommations")]
        public decimal achatsetconsommations {
            get {
                return this.achatsetconsommationsField;
            }
            set {
                this.achatsetconsommationsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("fournitures-bureau")]
        public decimal fournituresbureau {
            get {
                return this.fournituresbureauField;
            }
            set {
                this.fournituresbureauField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("sous-traitance")]
        public decimal soustraitance {
            get {
                return this.soustraitanceField;
            }
            set {
                this.soustraitanceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("location-charges-immobilieres-et-credit-bail-immobilier")]
        public decimal locationchargesimmobilieresetcreditbailimmobilier {
            get {
                return this.locationchargesimmobilieresetcreditbailimmobilierField;
            }
            set {
                this.locationchargesimmobilieresetcreditbailimmobilierField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("location-mobiliere-et-leasing")]
        public decimal locationmobiliereetleasing {
            get {
                return this.locationmobiliereetleasingField;
            }
            set {
                this.locationmobiliereetleasingField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("entretien-materiel-mobilier-et-maintenance")]
        public decimal entretienmaterielmobilieretmaintenance {
            get {
                return this.entretienmaterielmobilieretmaintenanceField;
            }
            set {
                this.entretienmaterielmobilieretmaintenanceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("primes-d-assurances")]
        public decimal primesdassurances {
            get {
                return this.primesdassurancesField;
            }
            set {
                this.primesdassurancesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("etudes-recherches-et-documentation")]
        public decimal etudesrecherchesetdocumentation {
            get {
                return this.etudesrecherchesetdocumentationField;
            }
            set {
                this.etudesrecherchesetdocumentationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("interim-et-personnel-exterieur-a-l-entreprise")]
        public decimal interimetpersonnelexterieuralentreprise {
            get {
                return this.interimetpersonnelexterieuralentrepriseField;
            }
            set {
                this.interimetpersonnelexterieuralentrepriseField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remunerations-tiers-et-honoraires")]
        public decimal remunerationstiersethonoraires {
            get {
                return this.remunerationstiersethonorairesField;
            }
            set {
                this.remunerationstiersethonorairesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("voyages-et-deplacements")]
        public decimal voyagesetdeplacements {
            get {
                return this.voyagesetdeplacementsField;
            }
            set {
                this.voyagesetdeplacementsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("missions-et-receptions")]
        public decimal missionsetreceptions {
            get {
                return this.missionsetreceptionsField;
            }
            set {
                this.missionsetreceptionsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("affranchissement-et-frais-postaux-divers")]
        public decimal affranchissementetfraispostauxdivers {
            get {
                return this.affranchissementetfraispostauxdiversField;
            }
            set {
                this.affranchissementetfraispostauxdiversField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("frais-telecommunication")]
        public decimal fraistelecommunication {
            get {
                return this.fraistelecommunicationField;
            }
            set {
                this.fraistelecommunicationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("services-bancaires-et-assimiles")]
        public decimal servicesbancairesetassimiles {
            get {
                return this.servicesbancairesetassimilesField;
            }
            set {
                this.servicesbancairesetassimilesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cotisations-professionnelles-obligatoires")]
        public decimal cotisationsprofessionnellesobligatoires {
            get {
                return this.cotisationsprofessionnellesobligatoiresField;
            }
            set {
                this.cotisationsprofessionnellesobligatoiresField = value;
            }
        }
        
        public decimal autres {
            get {
                return this.autresField;
            }
            set {
                this.autresField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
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

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("actif-immobilise")]
        public actifimmobilise actifimmobilise {
            get {
                return this.actifimmobiliseField;
            }
            set {
                this.actifimmobiliseField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("actif-circulant-et-comptes-regularisation")]
        public actifcirculantetcomptesregularisation actifcirculantetcomptesregularisation {
            get {
                return this.actifcirculantetcomptesregularisationField;
            }
            set {
                this.actifcirculantetcomptesregularisationField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("charges-a-repartir-sur-plusieurs-exercices")]
        public chargesarepartirsurplusieursexercices chargesarepartirsurplusieursexercices {
            get {
                return this.chargesarepartirsurplusieursexercicesField;
            }
            set {
                this.chargesarepartirsurplusieursexercicesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-general")]
        public totalgeneral totalgeneral {
            get {
                return this.totalgeneralField;
            }
            set {
                this.totalgeneralField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-incorporelles-correspondant-au-droit-de-presentation")]
        public decimal immobilisationsincorporellescorrespondantaudroitdepresentation {
            get {
                return this.immobilisationsincorporellescorrespondantaudroitdepresentationField;
            }
            set {
                this.immobilisationsincorporellescorrespondantaudroitdepresentationField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool immobilisationsincorporellescorrespondantaudroitdepresentationSpecified {
            get {
                return this.immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified;
            }
            set {
                this.immobilisationsincorporellescorrespondantaudroitdepresentationFieldSpecified = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-financieres-a-moins-d-un-an")]
        public decimal immobilisationsfinancieresamoinsdunan {
            get {
                return this.immobilisationsfinancieresamoinsdunanField;
            }
            set {
                this.immobilisationsfinancieresamoinsdunanField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool immobilisationsfinancieresamoinsdunanSpecified {
            get {
                return this.immobilisationsfinancieresamoinsdunanFieldSpecified;
            }
            set {
                this.immobilisationsfinancieresamoinsdunanFieldSpecified = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("charges-constatees-d-avance-a-plus-d-un-an")]
        public decimal chargesconstateesdavanceaplusdunan {
            get {
                return this.chargesconstateesdavanceaplusdunanField;
            }
            set {
                this.chargesconstateesdavanceaplusdunanField = value;
            }
        }

        /// <remarks/>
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
    [System.Xml.Serialization.XmlRootAttribute("actif-immobilise", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class actifimmobilise {
        private capitalsouscritnonappele capitalsouscritnonappeleField;

        private immobilisationsincorporelles immobilisationsincorporellesField;

        private immobilisationscorporelles immobilisationscorporellesField;

        private immobilisationfinancieres immobilisationfinancieresField;

        private actifimmobiliseTotal totalField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("capital-souscrit-non-appele")]
        public capitalsouscritnonappele capitalsouscritnonappele {
            get {
                return this.capitalsouscritnonappeleField;
            }
            set {
                this.capitalsouscritnonappeleField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-incorporelles")]
        public immobilisationsincorporelles immobilisationsincorporelles {
            get {
                return this.immobilisationsincorporellesField;
            }
            set {
                this.immobilisationsincorporellesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("immobilisations-corporelles")]
        public immobilisationscorporelles immobilisationscorporelles {
            get {
                return this.immobilisationscorporellesField;
            }
            set {
                this.immobilisationscorporellesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("immobilisation-financieres")]
        public immobilisationfinancieres immobilisationfinancieres {
            get {
                return this.immobilisationfinancieresField;
            }
            set {
                this.immobilisationfinancieresField = value;
            }
        }

        /// <remarks/>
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
    [System.Xml.Serialization.XmlRootAttribute("capital-souscrit-non-appele", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class capitalsouscritnonappele {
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
    [System.Xml.Serialization.XmlRootAttribute("charges-d-exploitation", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class chargesdexploitation {
        private achatsetservicesexterieurs achatsetservicesexterieursField;
        
        private impotsettaxes impotsettaxesField;
        
        private remunerations remunerationsField;
        
        private decimal autreschargesdexploitationField;
        
        private decimal dotationsauxamortissementsetauxprovisionsField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("achats-et-services-exterieurs")]
        public achatsetservicesexterieurs achatsetservicesexterieurs {
            get {
                return this.achatsetservicesexterieursField;
            }
            set {
                this.achatsetservicesexterieursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("impots-et-taxes")]
        public impotsettaxes impotsettaxes {
            get {
                return this.impotsettaxesField;
            }
            set {
                this.impotsettaxesField = value;
            }
        }
        
        public remunerations remunerations {
            get {
                return this.remunerationsField;
            }
            set {
                this.remunerationsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-charges-d-exploitation")]
        public decimal autreschargesdexploitation {
            get {
                return this.autreschargesdexploitationField;
            }
            set {
                this.autreschargesdexploitationField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("dotations-aux-amortissements-et-aux-provisions")]
        public decimal dotationsauxamortissementsetauxprovisions {
            get {
                return this.dotationsauxamortissementsetauxprovisionsField;
            }
            set {
                this.dotationsauxamortissementsetauxprovisionsField = value;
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
    [System.Xml.Serialization.XmlRootAttribute("emoluments-et-honoraires-nets-de-remise", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class emolumentsethonorairesnetsderemise {
        
        private decimal emolumentsfixesactesField;
        
        private decimal emolumentsfixesformalitessauf706129Field;
        
        private decimal ecretementsuremolumentsformalitesField;
        
        private decimal emolumentsproportionnelssauf7062019et7062089Field;
        
        private decimal ecretementsuremolumentsproportionnelsField;
        
        private decimal ecretementsuremolumentsproportionnelsdiversField;
        
        private decimal honorairesField;
        
        private decimal emolumentsacquisdesconfreresField;
        
        private decimal produitsdesactivitesannexesField;
        
        private decimal emolumentsaquisauxconfreresouhonorairesretrocedesField;
        
        private decimal remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateursField;
        
        private decimal autresremisestotalesemolumentsethonorairesauxclientsField;
        
        private decimal remisespartiellesemolumentsauxprochesparentsetcollaborateursField;
        
        private decimal remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximumField;
        
        private decimal remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximumField;
        
        private decimal remisespartiellesemolumentsauxclientsField;
        
        private decimal remisespartiellesemolumentsauxclients10pourcentmaximumField;
        
        private decimal remisespartiellesemolumentsauxclients40pourcentmaximumField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-fixes-actes")]
        public decimal emolumentsfixesactes {
            get {
                return this.emolumentsfixesactesField;
            }
            set {
                this.emolumentsfixesactesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-fixes-formalites-sauf-706129")]
        public decimal emolumentsfixesformalitessauf706129 {
            get {
                return this.emolumentsfixesformalitessauf706129Field;
            }
            set {
                this.emolumentsfixesformalitessauf706129Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ecretement-sur-emoluments-formalites")]
        public decimal ecretementsuremolumentsformalites {
            get {
                return this.ecretementsuremolumentsformalitesField;
            }
            set {
                this.ecretementsuremolumentsformalitesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels-sauf-7062019-et-7062089")]
        public decimal emolumentsproportionnelssauf7062019et7062089 {
            get {
                return this.emolumentsproportionnelssauf7062019et7062089Field;
            }
            set {
                this.emolumentsproportionnelssauf7062019et7062089Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ecretement-sur-emoluments-proportionnels")]
        public decimal ecretementsuremolumentsproportionnels {
            get {
                return this.ecretementsuremolumentsproportionnelsField;
            }
            set {
                this.ecretementsuremolumentsproportionnelsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ecretement-sur-emoluments-proportionnels-divers")]
        public decimal ecretementsuremolumentsproportionnelsdivers {
            get {
                return this.ecretementsuremolumentsproportionnelsdiversField;
            }
            set {
                this.ecretementsuremolumentsproportionnelsdiversField = value;
            }
        }
        
        public decimal honoraires {
            get {
                return this.honorairesField;
            }
            set {
                this.honorairesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-acquis-des-confreres")]
        public decimal emolumentsacquisdesconfreres {
            get {
                return this.emolumentsacquisdesconfreresField;
            }
            set {
                this.emolumentsacquisdesconfreresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("produits-des-activites-annexes")]
        public decimal produitsdesactivitesannexes {
            get {
                return this.produitsdesactivitesannexesField;
            }
            set {
                this.produitsdesactivitesannexesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("emoluments-aquis-aux-confreres-ou-honoraires-retrocedes")]
        public decimal emolumentsaquisauxconfreresouhonorairesretrocedes {
            get {
                return this.emolumentsaquisauxconfreresouhonorairesretrocedesField;
            }
            set {
                this.emolumentsaquisauxconfreresouhonorairesretrocedesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-totales-emoluments-et-honoraires-aux-proches-parents-et-collaborateurs")]
        public decimal remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateurs {
            get {
                return this.remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateursField;
            }
            set {
                this.remisestotalesemolumentsethonorairesauxprochesparentsetcollaborateursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-remises-totales-emoluments-et-honoraires-aux-clients")]
        public decimal autresremisestotalesemolumentsethonorairesauxclients {
            get {
                return this.autresremisestotalesemolumentsethonorairesauxclientsField;
            }
            set {
                this.autresremisestotalesemolumentsethonorairesauxclientsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-partielles-emoluments-aux-proches-parents-et-collaborateurs")]
        public decimal remisespartiellesemolumentsauxprochesparentsetcollaborateurs {
            get {
                return this.remisespartiellesemolumentsauxprochesparentsetcollaborateursField;
            }
            set {
                this.remisespartiellesemolumentsauxprochesparentsetcollaborateursField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-partielles-emoluments-aux-proches-parents-et-collaborateurs-10-pourcent-maximum")]
        public decimal remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximum {
            get {
                return this.remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximumField;
            }
            set {
                this.remisespartiellesemolumentsauxprochesparentsetcollaborateurs10pourcentmaximumField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-partielles-emoluments-aux-proches-parents-et-collaborateurs-40-pourcent-maximum")]
        public decimal remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximum {
            get {
                return this.remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximumField;
            }
            set {
                this.remisespartiellesemolumentsauxprochesparentsetcollaborateurs40pourcentmaximumField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-partielles-emoluments-aux-clients")]
        public decimal remisespartiellesemolumentsauxclients {
            get {
                return this.remisespartiellesemolumentsauxclientsField;
            }
            set {
                this.remisespartiellesemolumentsauxclientsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-partielles-emoluments-aux-clients-10-pourcent-maximum")]
        public decimal remisespartiellesemolumentsauxclients10pourcentmaximum {
            get {
                return this.remisespartiellesemolumentsauxclients10pourcentmaximumField;
            }
            set {
                this.remisespartiellesemolumentsauxclients10pourcentmaximumField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remises-partielles-emoluments-aux-clients-40-pourcent-maximum")]
        public decimal remisespartiellesemolumentsauxclients40pourcentmaximum {
            get {
                return this.remisespartiellesemolumentsauxclients40pourcentmaximumField;
            }
            set {
                this.remisespartiellesemolumentsauxclients40pourcentmaximumField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class exceptionnels {
        
        private Produit_Type produitsexceptionnelsField;
        
        private Charges_Type chargesexceptionnelsField;
        
        [System.Xml.Serialization.XmlElementAttribute("produits-exceptionnels")]
        public Produit_Type produitsexceptionnels {
            get {
                return this.produitsexceptionnelsField;
            }
            set {
                this.produitsexceptionnelsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("charges-exceptionnels")]
        public Charges_Type chargesexceptionnels {
            get {
                return this.chargesexceptionnelsField;
            }
            set {
                this.chargesexceptionnelsField = value;
            }
        }
    }  
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class financiers {
        private Produit_Type produitsfinanciersField;
        
        private Charges_Type chargesfinancieresField;
        
        [System.Xml.Serialization.XmlElementAttribute("produits-financiers")]
        public Produit_Type produitsfinanciers {
            get {
                return this.produitsfinanciersField;
            }
            set {
                this.produitsfinanciersField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("charges-financieres")]
        public Charges_Type chargesfinancieres {
            get {
                return this.chargesfinancieresField;
            }
            set {
                this.chargesfinancieresField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("immobilisations-incorporelles", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public class immobilisationsincorporelles {
        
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
    [System.Xml.Serialization.XmlRootAttribute("impots-et-taxes", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class impotsettaxes {
        
        private decimal taxedapprentissageField;
        
        private decimal participationalaformationprofessionnellecontinueField;
        
        private decimal participationaleffortconstructionField;
        
        private decimal cetField;
        
        private decimal autresimpotsettaxesField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("taxe-d-apprentissage")]
        public decimal taxedapprentissage {
            get {
                return this.taxedapprentissageField;
            }
            set {
                this.taxedapprentissageField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("participation-a-la-formation-professionnelle-continue")]
        public decimal participationalaformationprofessionnellecontinue {
            get {
                return this.participationalaformationprofessionnellecontinueField;
            }
            set {
                this.participationalaformationprofessionnellecontinueField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("participation-a-l-effort-construction")]
        public decimal participationaleffortconstruction {
            get {
                return this.participationaleffortconstructionField;
            }
            set {
                this.participationaleffortconstructionField = value;
            }
        }
        
        public decimal cet {
            get {
                return this.cetField;
            }
            set {
                this.cetField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-impots-et-taxes")]
        public decimal autresimpotsettaxes {
            get {
                return this.autresimpotsettaxesField;
            }
            set {
                this.autresimpotsettaxesField = value;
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class remunerations {        
        private decimal remunerationpersonnelField;
        
        private decimal remunerationdesnotairessalariesField;
        
        private decimal remunerationdesnotairesassociesenselField;
        
        private decimal chargessocialespourlepersonnelField;
        
        private decimal cotisationscrpcensuremolumentsethonorairesField;
        
        private decimal cotisationssocialesdesnotairesField;
        
        private decimal retraiteField;
        
        private decimal maladieField;
        
        private decimal allocationsfamilialesField;
        
        private decimal csgdeductibleField;
        
        private decimal autresField;
        
        private decimal autreschargessocialesetpersonnelField;
        
        private decimal totalField;
        
        [System.Xml.Serialization.XmlElementAttribute("remuneration-personnel")]
        public decimal remunerationpersonnel {
            get {
                return this.remunerationpersonnelField;
            }
            set {
                this.remunerationpersonnelField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remuneration-des-notaires-salaries")]
        public decimal remunerationdesnotairessalaries {
            get {
                return this.remunerationdesnotairessalariesField;
            }
            set {
                this.remunerationdesnotairessalariesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remuneration-des-notaires-associes-en-sel")]
        public decimal remunerationdesnotairesassociesensel {
            get {
                return this.remunerationdesnotairesassociesenselField;
            }
            set {
                this.remunerationdesnotairesassociesenselField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("charges-sociales-pour-le-personnel")]
        public decimal chargessocialespourlepersonnel {
            get {
                return this.chargessocialespourlepersonnelField;
            }
            set {
                this.chargessocialespourlepersonnelField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cotisations-crpcen-sur-emoluments-et-honoraires")]
        public decimal cotisationscrpcensuremolumentsethonoraires {
            get {
                return this.cotisationscrpcensuremolumentsethonorairesField;
            }
            set {
                this.cotisationscrpcensuremolumentsethonorairesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("cotisations-sociales-des-notaires")]
        public decimal cotisationssocialesdesnotaires {
            get {
                return this.cotisationssocialesdesnotairesField;
            }
            set {
                this.cotisationssocialesdesnotairesField = value;
            }
        }
        
        public decimal retraite {
            get {
                return this.retraiteField;
            }
            set {
                this.retraiteField = value;
            }
        }
        
        public decimal maladie {
            get {
                return this.maladieField;
            }
            set {
                this.maladieField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("allocations-familiales")]
        public decimal allocationsfamiliales {
            get {
                return this.allocationsfamilialesField;
            }
            set {
                this.allocationsfamilialesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("csg-deductible")]
        public decimal csgdeductible {
            get {
                return this.csgdeductibleField;
            }
            set {
                this.csgdeductibleField = value;
            }
        }
        
        public decimal autres {
            get {
                return this.autresField;
            }
            set {
                this.autresField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("autres-charges-sociales-et-personnel")]
        public decimal autreschargessocialesetpersonnel {
            get {
                return this.autreschargessocialesetpersonnelField;
            }
            set {
                this.autreschargessocialesetpersonnelField = value;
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
    [System.Xml.Serialization.XmlRootAttribute("volet-7", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet7 {
        private chargesdexploitation chargesdexploitationField;
        
        private decimal resultatdexploitationField;
        
        [System.Xml.Serialization.XmlElementAttribute("charges-d-exploitation")]
        public chargesdexploitation chargesdexploitation {
            get {
                return this.chargesdexploitationField;
            }
            set {
                this.chargesdexploitationField = value;
            }
        }
        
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
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-8", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet8 {
        private financiers financiersField;
        
        private decimal resultatfinancierField;
        
        private decimal produitscourantsField;
        
        private decimal chargescourantesField;
        
        private decimal resultatcourantField;
        
        private exceptionnels exceptionnelsField;
        
        private decimal resultatexceptionnelField;
        
        private decimal participationdessalaries7Field;
        
        private decimal impotssurlessocietes8Field;
        
        private decimal totaldesproduitsField;
        
        private decimal totaldeschargesField;
        
        private decimal resultatdelexerciceField;
        
        private decimal impotssurlessocietesField;
        
        private decimal remunerationdesnotairesassociesenselField;
        
        private decimal interetsempruntsprofessionnelsdesassociesField;
        
        private decimal plusvalueoumoinsvaluesurcessiondofficeField;
        
        private bool plusvalueoumoinsvaluesurcessiondofficeFieldSpecified;
        
        private decimal resultatprofessionnelField;
        
        private string[] textField;
        
        public financiers financiers {
            get {
                return this.financiersField;
            }
            set {
                this.financiersField = value;
            }
        }

        
        [System.Xml.Serialization.XmlElementAttribute("resultat-financier")]
        public decimal resultatfinancier {
            get {
                return this.resultatfinancierField;
            }
            set {
                this.resultatfinancierField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("produits-courants")]
        public decimal produitscourants {
            get {
                return this.produitscourantsField;
            }
            set {
                this.produitscourantsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("charges-courantes")]
        public decimal chargescourantes {
            get {
                return this.chargescourantesField;
            }
            set {
                this.chargescourantesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-courant")]
        public decimal resultatcourant {
            get {
                return this.resultatcourantField;
            }
            set {
                this.resultatcourantField = value;
            }
        }
        
        public exceptionnels exceptionnels {
            get {
                return this.exceptionnelsField;
            }
            set {
                this.exceptionnelsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-exceptionnel")]
        public decimal resultatexceptionnel {
            get {
                return this.resultatexceptionnelField;
            }
            set {
                this.resultatexceptionnelField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("participation-des-salaries-7")]
        public decimal participationdessalaries7 {
            get {
                return this.participationdessalaries7Field;
            }
            set {
                this.participationdessalaries7Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("impots-sur-les-societes-8")]
        public decimal impotssurlessocietes8 {
            get {
                return this.impotssurlessocietes8Field;
            }
            set {
                this.impotssurlessocietes8Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-des-produits")]
        public decimal totaldesproduits {
            get {
                return this.totaldesproduitsField;
            }
            set {
                this.totaldesproduitsField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("total-des-charges")]
        public decimal totaldescharges {
            get {
                return this.totaldeschargesField;
            }
            set {
                this.totaldeschargesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-de-l-exercice")]
        public decimal resultatdelexercice {
            get {
                return this.resultatdelexerciceField;
            }
            set {
                this.resultatdelexerciceField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("impots-sur-les-societes")]
        public decimal impotssurlessocietes {
            get {
                return this.impotssurlessocietesField;
            }
            set {
                this.impotssurlessocietesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("remuneration-des-notaires-associes-en-sel")]
        public decimal remunerationdesnotairesassociesensel {
            get {
                return this.remunerationdesnotairesassociesenselField;
            }
            set {
                this.remunerationdesnotairesassociesenselField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("interets-emprunts-professionnels-des-associes")]
        public decimal interetsempruntsprofessionnelsdesassocies {
            get {
                return this.interetsempruntsprofessionnelsdesassociesField;
            }
            set {
                this.interetsempruntsprofessionnelsdesassociesField = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("plus-value-ou-moins-value-sur-cession-d-office")]
        public decimal plusvalueoumoinsvaluesurcessiondoffice {
            get {
                return this.plusvalueoumoinsvaluesurcessiondofficeField;
            }
            set {
                this.plusvalueoumoinsvaluesurcessiondofficeField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool plusvalueoumoinsvaluesurcessiondofficeSpecified {
            get {
                return this.plusvalueoumoinsvaluesurcessiondofficeFieldSpecified;
            }
            set {
                this.plusvalueoumoinsvaluesurcessiondofficeFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("resultat-professionnel")]
        public decimal resultatprofessionnel {
            get {
                return this.resultatprofessionnelField;
            }
            set {
                this.resultatprofessionnelField = value;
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
}
