namespace TALDERA.ZENBEVIO
{
    

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("total-pour-toutes-les-references-des-cadres-d1-et-d2", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class totalpourtouteslesreferencesdescadresd1etd2 {
        private string totalnombrepartsoudactionsclotureexerciceField;

        private decimal totaldescotisationssocialesdesnotairesField;

        private decimal totalcapitalremboursedanslanneeField;

        private decimal totalbeneficedistribuableouperteField;

        private decimal totaldesinteretsdesempruntsprofessionnelsdesassociesField;

        private decimal totalbeneficedistribuableauxassociesField;

        private decimal totaldesremunerationsdesnotairesassociesenselField;

        private decimal totaldesremunerationsdesnotairessalariesField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-nombre-parts-ou-d-actions-cloture-exercice", DataType="integer")]
        public string totalnombrepartsoudactionsclotureexercice {
            get {
                return this.totalnombrepartsoudactionsclotureexerciceField;
            }
            set {
                this.totalnombrepartsoudactionsclotureexerciceField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-cotisations-sociales-des-notaires")]
        public decimal totaldescotisationssocialesdesnotaires {
            get {
                return this.totaldescotisationssocialesdesnotairesField;
            }
            set {
                this.totaldescotisationssocialesdesnotairesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-capital-rembourse-dans-l-annee")]
        public decimal totalcapitalremboursedanslannee {
            get {
                return this.totalcapitalremboursedanslanneeField;
            }
            set {
                this.totalcapitalremboursedanslanneeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-ou-perte")]
        public decimal totalbeneficedistribuableouperte {
            get {
                return this.totalbeneficedistribuableouperteField;
            }
            set {
                this.totalbeneficedistribuableouperteField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-interets-des-emprunts-professionnels-des-associes")]
        public decimal totaldesinteretsdesempruntsprofessionnelsdesassocies {
            get {
                return this.totaldesinteretsdesempruntsprofessionnelsdesassociesField;
            }
            set {
                this.totaldesinteretsdesempruntsprofessionnelsdesassociesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-benefice-distribuable-aux-associes")]
        public decimal totalbeneficedistribuableauxassocies {
            get {
                return this.totalbeneficedistribuableauxassociesField;
            }
            set {
                this.totalbeneficedistribuableauxassociesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-associes-en-sel")]
        public decimal totaldesremunerationsdesnotairesassociesensel {
            get {
                return this.totaldesremunerationsdesnotairesassociesenselField;
            }
            set {
                this.totaldesremunerationsdesnotairesassociesenselField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-des-remunerations-des-notaires-salaries")]
        public decimal totaldesremunerationsdesnotairessalaries {
            get {
                return this.totaldesremunerationsdesnotairessalariesField;
            }
            set {
                this.totaldesremunerationsdesnotairessalariesField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-3", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet3 {
        private cadree cadreeField;

        private cadref cadrefField;

        private cadreg cadregField;

        private cadreh cadrehField;

        private cadrei cadreiField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cadre-e")]
        public cadree cadree {
            get {
                return this.cadreeField;
            }
            set {
                this.cadreeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cadre-f")]
        public cadref cadref {
            get {
                return this.cadrefField;
            }
            set {
                this.cadrefField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cadre-g")]
        public cadreg cadreg {
            get {
                return this.cadregField;
            }
            set {
                this.cadregField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cadre-h")]
        public cadreh cadreh {
            get {
                return this.cadrehField;
            }
            set {
                this.cadrehField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("cadre-i")]
        public cadrei cadrei {
            get {
                return this.cadreiField;
            }
            set {
                this.cadreiField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-e", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadree {
        private decimal locauxinstallationsetagencementsField;

        private decimal mobiliermaterieletmaterielroulantField;

        private decimal totalField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("locaux-installations-et-agencements")]
        public decimal locauxinstallationsetagencements {
            get {
                return this.locauxinstallationsetagencementsField;
            }
            set {
                this.locauxinstallationsetagencementsField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("mobilier-materiel-et-materiel-roulant")]
        public decimal mobiliermaterieletmaterielroulant {
            get {
                return this.mobiliermaterieletmaterielroulantField;
            }
            set {
                this.mobiliermaterieletmaterielroulantField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-f", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadref {
        private decimal emolumentsventesauf7062019Field;

        private decimal ecretementemolumentsproportionnelsdeventeField;

        private decimal emolumentscreditField;

        private decimal emolumentssocietessoumisesapublicitefonciereField;

        private decimal emolumentsdactesfamiliauxetsuccessionField;

        private decimal emolumentsproportionnelsdiverssauf7062089Field;

        private decimal ecretementemolumentsproportionnelsdiversField;

        private decimal totalnetdesecretementsField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-vente-sauf-7062019")]
        public decimal emolumentsventesauf7062019 {
            get {
                return this.emolumentsventesauf7062019Field;
            }
            set {
                this.emolumentsventesauf7062019Field = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ecretement-emoluments-proportionnels-de-vente")]
        public decimal ecretementemolumentsproportionnelsdevente {
            get {
                return this.ecretementemolumentsproportionnelsdeventeField;
            }
            set {
                this.ecretementemolumentsproportionnelsdeventeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-credit")]
        public decimal emolumentscredit {
            get {
                return this.emolumentscreditField;
            }
            set {
                this.emolumentscreditField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-societes-soumises-a-publicite-fonciere")]
        public decimal emolumentssocietessoumisesapublicitefonciere {
            get {
                return this.emolumentssocietessoumisesapublicitefonciereField;
            }
            set {
                this.emolumentssocietessoumisesapublicitefonciereField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-d-actes-familiaux-et-succession")]
        public decimal emolumentsdactesfamiliauxetsuccession {
            get {
                return this.emolumentsdactesfamiliauxetsuccessionField;
            }
            set {
                this.emolumentsdactesfamiliauxetsuccessionField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-proportionnels-divers-sauf-7062089")]
        public decimal emolumentsproportionnelsdiverssauf7062089 {
            get {
                return this.emolumentsproportionnelsdiverssauf7062089Field;
            }
            set {
                this.emolumentsproportionnelsdiverssauf7062089Field = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ecretement-emoluments-proportionnels-divers")]
        public decimal ecretementemolumentsproportionnelsdivers {
            get {
                return this.ecretementemolumentsproportionnelsdiversField;
            }
            set {
                this.ecretementemolumentsproportionnelsdiversField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-net-des-ecretements")]
        public decimal totalnetdesecretements {
            get {
                return this.totalnetdesecretementsField;
            }
            set {
                this.totalnetdesecretementsField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-g", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadreg {
        private decimal emolumentsnegociationdimmeublesField;

        private bool emolumentsnegociationdimmeublesFieldSpecified;

        private decimal emolumentsnegociationbauxField;

        private bool emolumentsnegociationbauxFieldSpecified;

        private decimal autresémolumentsnégociationField;

        private bool autresémolumentsnégociationFieldSpecified;

        private decimal totalemolumentsnegociationField;

        private decimal emolumentstransactionField;

        private bool emolumentstransactionFieldSpecified;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-negociation-d-immeubles")]
        public decimal emolumentsnegociationdimmeubles {
            get {
                return this.emolumentsnegociationdimmeublesField;
            }
            set {
                this.emolumentsnegociationdimmeublesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsnegociationdimmeublesSpecified {
            get {
                return this.emolumentsnegociationdimmeublesFieldSpecified;
            }
            set {
                this.emolumentsnegociationdimmeublesFieldSpecified = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-negociation-baux")]
        public decimal emolumentsnegociationbaux {
            get {
                return this.emolumentsnegociationbauxField;
            }
            set {
                this.emolumentsnegociationbauxField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentsnegociationbauxSpecified {
            get {
                return this.emolumentsnegociationbauxFieldSpecified;
            }
            set {
                this.emolumentsnegociationbauxFieldSpecified = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-émoluments-négociation")]
        public decimal autresémolumentsnégociation {
            get {
                return this.autresémolumentsnégociationField;
            }
            set {
                this.autresémolumentsnégociationField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool autresémolumentsnégociationSpecified {
            get {
                return this.autresémolumentsnégociationFieldSpecified;
            }
            set {
                this.autresémolumentsnégociationFieldSpecified = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("total-emoluments-negociation")]
        public decimal totalemolumentsnegociation {
            get {
                return this.totalemolumentsnegociationField;
            }
            set {
                this.totalemolumentsnegociationField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("emoluments-transaction")]
        public decimal emolumentstransaction {
            get {
                return this.emolumentstransactionField;
            }
            set {
                this.emolumentstransactionField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool emolumentstransactionSpecified {
            get {
                return this.emolumentstransactionFieldSpecified;
            }
            set {
                this.emolumentstransactionFieldSpecified = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-h", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadreh {
        private h1autreshonorairesdusecteurcommercial h1autreshonorairesdusecteurcommercialField;

        private h2honorairesdeconsultationsdetachables h2honorairesdeconsultationsdetachablesField;

        private decimal totalField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("h1-autres-honoraires-du-secteur-commercial")]
        public h1autreshonorairesdusecteurcommercial h1autreshonorairesdusecteurcommercial {
            get {
                return this.h1autreshonorairesdusecteurcommercialField;
            }
            set {
                this.h1autreshonorairesdusecteurcommercialField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("h2-honoraires-de-consultations-detachables")]
        public h2honorairesdeconsultationsdetachables h2honorairesdeconsultationsdetachables {
            get {
                return this.h2honorairesdeconsultationsdetachablesField;
            }
            set {
                this.h2honorairesdeconsultationsdetachablesField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("h1-autres-honoraires-du-secteur-commercial", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class h1autreshonorairesdusecteurcommercial {
        private decimal honorairesdenegociationapres1mars2016Field;

        private decimal honorairesdetransactionapres1mars2016Field;

        private decimal negociationventesfondsdecommerceField;

        private decimal ventefondcommerceField;

        private decimal bauxcommerciauxField;

        private decimal droitsspecifiquesdessocietesField;

        private decimal soustotalh1Field;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("honoraires-de-negociation-apres-1-mars-2016")]
        public decimal honorairesdenegociationapres1mars2016 {
            get {
                return this.honorairesdenegociationapres1mars2016Field;
            }
            set {
                this.honorairesdenegociationapres1mars2016Field = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("honoraires-de-transaction-apres-1-mars-2016")]
        public decimal honorairesdetransactionapres1mars2016 {
            get {
                return this.honorairesdetransactionapres1mars2016Field;
            }
            set {
                this.honorairesdetransactionapres1mars2016Field = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("negociation-ventes-fonds-de-commerce")]
        public decimal negociationventesfondsdecommerce {
            get {
                return this.negociationventesfondsdecommerceField;
            }
            set {
                this.negociationventesfondsdecommerceField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("vente-fond-commerce")]
        public decimal ventefondcommerce {
            get {
                return this.ventefondcommerceField;
            }
            set {
                this.ventefondcommerceField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("baux-commerciaux")]
        public decimal bauxcommerciaux {
            get {
                return this.bauxcommerciauxField;
            }
            set {
                this.bauxcommerciauxField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("droits-specifiques-des-societes")]
        public decimal droitsspecifiquesdessocietes {
            get {
                return this.droitsspecifiquesdessocietesField;
            }
            set {
                this.droitsspecifiquesdessocietesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("sous-total-h1")]
        public decimal soustotalh1 {
            get {
                return this.soustotalh1Field;
            }
            set {
                this.soustotalh1Field = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("h2-honoraires-de-consultations-detachables", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class h2honorairesdeconsultationsdetachables {
        private decimal contratsdelouagedouvrageetdindustrieField;

        private decimal ventesparadjudicationvolontairedemeublesField;

        private decimal droitsrecettesgeranceField;

        private decimal expertisesField;

        private decimal consultationsanalysespatrimonialesField;

        private decimal conseilauxassociationsetcollectivitesField;

        private decimal autresconseilsjuridiquesField;

        private decimal soustotalh2Field;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("contrats-de-louage-d-ouvrage-et-d-industrie")]
        public decimal contratsdelouagedouvrageetdindustrie {
            get {
                return this.contratsdelouagedouvrageetdindustrieField;
            }
            set {
                this.contratsdelouagedouvrageetdindustrieField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("ventes-par-adjudication-volontaire-de-meubles")]
        public decimal ventesparadjudicationvolontairedemeubles {
            get {
                return this.ventesparadjudicationvolontairedemeublesField;
            }
            set {
                this.ventesparadjudicationvolontairedemeublesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("droits-recettes-gerance")]
        public decimal droitsrecettesgerance {
            get {
                return this.droitsrecettesgeranceField;
            }
            set {
                this.droitsrecettesgeranceField = value;
            }
        }

        /// <remarks/>
        public decimal expertises {
            get {
                return this.expertisesField;
            }
            set {
                this.expertisesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("consultations-analyses-patrimoniales")]
        public decimal consultationsanalysespatrimoniales {
            get {
                return this.consultationsanalysespatrimonialesField;
            }
            set {
                this.consultationsanalysespatrimonialesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("conseil-aux-associations-et-collectivites")]
        public decimal conseilauxassociationsetcollectivites {
            get {
                return this.conseilauxassociationsetcollectivitesField;
            }
            set {
                this.conseilauxassociationsetcollectivitesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("autres-conseils-juridiques")]
        public decimal autresconseilsjuridiques {
            get {
                return this.autresconseilsjuridiquesField;
            }
            set {
                this.autresconseilsjuridiquesField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("sous-total-h2")]
        public decimal soustotalh2 {
            get {
                return this.soustotalh2Field;
            }
            set {
                this.soustotalh2Field = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("cadre-i", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class cadrei {
        private decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;

        private decimal droitmutationentrevifsField;

        private decimal droitssuccessionField;

        private decimal plusvaluesField;

        private decimal totalField;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("taxe-publicite-fonciere-tva-sur-mutation-prelevement-liberatoire-enregistrement")]
        public decimal taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrement {
            get {
                return this.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField;
            }
            set {
                this.taxepublicitefoncieretvasurmutationprelevementliberatoireenregistrementField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("droit-mutation-entre-vifs")]
        public decimal droitmutationentrevifs {
            get {
                return this.droitmutationentrevifsField;
            }
            set {
                this.droitmutationentrevifsField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("droits-succession")]
        public decimal droitssuccession {
            get {
                return this.droitssuccessionField;
            }
            set {
                this.droitssuccessionField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("plus-values")]
        public decimal plusvalues {
            get {
                return this.plusvaluesField;
            }
            set {
                this.plusvaluesField = value;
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
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class bilan {
        private volet4 volet4Field;

        private volet5 volet5Field;

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("volet-4")]
        public volet4 volet4 {
            get {
                return this.volet4Field;
            }
            set {
                this.volet4Field = value;
            }
        }

        /// <remarks/>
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

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.1432")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(AnonymousType=true, Namespace="http://xmlschema.ok-demat.com/DAP")]
    [System.Xml.Serialization.XmlRootAttribute("volet-4", Namespace="http://xmlschema.ok-demat.com/DAP", IsNullable=false)]
    public partial class volet4 {
        private actif_type actifField;

        /// <remarks/>
        public actif_type actif {
            get {
                return this.actifField;
            }
            set {
                this.actifField = value;
            }
        }
    }

    /// <remarks/>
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

    /// <remarks/>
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

    /// <remarks/>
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

}
