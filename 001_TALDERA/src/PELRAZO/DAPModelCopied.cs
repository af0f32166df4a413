/*
 * PELRAZO: generated classes of the declaration that this year's files lacked, copied from the
 * fullest copy in another year's namespace, with this year's XML namespace.
 */
namespace PELRAZO {
    using System.Xml.Serialization;
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("achats-et-services-exterieurs", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("immobilisations-incorporelles", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("impots-et-taxes", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType = true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("notaires-pas-en-exercice-au-cours-l-annee", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable = false)]
    public partial class notairespasenexerciceaucourslannee
    {

        private string nomField;

        private string prenomField;

        private string adresseField;

        private string codepostalField;

        private string localiteField;

        private string paysField;

        private string departementField;

        private string professionField;

        private string codenotaireinterneaucsnField;

        private string nombrepartsoudactionsclotureexerciceField;

        private notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges repartitiondesresultatsetcertaineschargesField;

        /// <remarks/>
        public string nom
        {
            get
            {
                return this.nomField;
            }
            set
            {
                this.nomField = value;
            }
        }

        /// <remarks/>
        public string prenom
        {
            get
            {
                return this.prenomField;
            }
            set
            {
                this.prenomField = value;
            }
        }

        /// <remarks/>
        public string adresse
        {
            get
            {
                return this.adresseField;
            }
            set
            {
                this.adresseField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("code-postal")]
        public string codepostal
        {
            get
            {
                return this.codepostalField;
            }
            set
            {
                this.codepostalField = value;
            }
        }

        /// <remarks/>
        public string localite
        {
            get
            {
                return this.localiteField;
            }
            set
            {
                this.localiteField = value;
            }
        }

        /// <remarks/>
        public string pays
        {
            get
            {
                return this.paysField;
            }
            set
            {
                this.paysField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute(DataType = "integer")]
        public string departement
        {
            get
            {
                return this.departementField;
            }
            set
            {
                this.departementField = value;
            }
        }

        /// <remarks/>
        public string profession
        {
            get
            {
                return this.professionField;
            }
            set
            {
                this.professionField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("code-notaire-interne-au-lorroza")]
        public string codenotaireinterneaucsn
        {
            get
            {
                return this.codenotaireinterneaucsnField;
            }
            set
            {
                this.codenotaireinterneaucsnField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("nombre-parts-ou-d-actions-cloture-exercice", DataType = "integer")]
        public string nombrepartsoudactionsclotureexercice
        {
            get
            {
                return this.nombrepartsoudactionsclotureexerciceField;
            }
            set
            {
                this.nombrepartsoudactionsclotureexerciceField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("repartition-des-resultats-et-certaines-charges")]
        public notairespasenexerciceaucourslanneeRepartitiondesresultatsetcertainescharges repartitiondesresultatsetcertainescharges
        {
            get
            {
                return this.repartitiondesresultatsetcertaineschargesField;
            }
            set
            {
                this.repartitiondesresultatsetcertaineschargesField = value;
            }
        }
    }
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.jaltetec.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-8", Namespace="http://xmlschema.jaltetec.com/DAP", IsNullable=false)]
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
