namespace TALDERA.ZENBEVIO{
    using System.Xml.Serialization;
    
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
}
